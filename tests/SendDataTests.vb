Imports Monitor_FSUIPC

''' <summary>Send Data: the typed values, the Calc turned round, written into the stand-in simulator.</summary>
Public Class SendDataTests

    ''' <summary>
    ''' Selecting the Send tab and pumping lets its handlers run. The messages from loading, such as
    ''' "Load Error (4)" when there is no layout, are then cleared, so each test sees only the
    ''' messages from sending.
    ''' </summary>
    Private Shared Function SendTab(ByVal sim As Driver) As frmFSUIPC
        Dim form = sim.Start()
        form.TabControl1.SelectedTab = form.TabPageSend
        Driver.Pump()
        sim.Messages.Clear()
        Return form
    End Function

    ''' <summary>
    ''' The category is set before the description, because the description list and the row's
    ''' offset, type and Calc come from the chosen category.
    ''' </summary>
    Private Shared Sub Row1(ByVal form As frmFSUIPC, ByVal category As String, ByVal description As String, ByVal value As String)
        form.cbxCatSend1.Text = category
        form.cbxDescrSend1.Text = description
        form.tbxSendData.Text = value
    End Sub

    ''' <summary>Shows a catalogue row on View Data, as monitor row 1, and gives its calculated value.</summary>
    Private Shared Function ViewedAs(ByVal form As frmFSUIPC, ByVal category As String, ByVal description As String) As String
        ' Going to Settings and back to View raises the View page's Enter again, so the new row 1
        ' is read. Pump(300) leaves time for timer ticks to fill the labels.
        form.TabControl1.SelectedTab = form.TabPageSettings
        form.cbxCat1.Text = category
        form.cbxDescr1.Text = description
        form.TabControl1.SelectedTab = form.TabPageView
        Driver.Pump(300)
        Return form.lblCalc1.Text
    End Function

    <Fact>
    Public Sub PlainRowIsWrittenTurnedRoundAndReadBack()
        Using sim As New Driver()
            Dim form = SendTab(sim)
            Row1(form, "Position", "Indicated airspeed (kts)", "120")
            Driver.Handle(form, "btnSend_Click")
            Assert.Empty(sim.Messages)
            ' The raw value written is 120*128 = 15360 in the Int32 at 0x2BC. View Data turns it
            ' back into 120 through the row's Calc.
            Assert.Equal(120 * 128, BitConverter.ToInt32(sim.Peek(&H2BC, 4), 0))
            Assert.Equal("120", ViewedAs(form, "Position", "Indicated airspeed (kts)"))
        End Using
    End Sub

    <Fact>
    Public Sub BracketCalcTakesTheValueAfterTheBracket()
        Using sim As New Driver()
            Dim form = SendTab(sim)
            form.cbxCatSend1.Text = "    . . . Custom . . ."
            form.tbxOffsetSend1.Text = "66C0"
            form.cbxTypeSend1.Text = "Short"
            form.tbxCalcSend1.Text = "(+1)*2"
            form.tbxSendData.Text = "5"
            Driver.Handle(form, "btnSend_Click")
            ' With Calc "(+1)*2" and 5 typed, the Short at 0x66C0 ends as 2, not a figure worked
            ' from 5.
            Assert.Equal(2, BitConverter.ToInt16(sim.Peek(&H66C0, 2), 0))
        End Using
    End Sub

    <Fact>
    Public Sub HeadingOf180AndMoreIsSentNegative()
        Using sim As New Driver()
            Dim form = SendTab(sim)
            Row1(form, "Autopilot", "Autopilot heading", "270")
            Driver.Handle(form, "btnSend_Click")
            Assert.Empty(sim.Messages)
            ' 270 * 65536 / 360 = 49152, which is above a Short's 32767, so it goes out as 49152 -
            ' 65536 = -16384. Read back, -16384 gives -90 by the Calc, and View shows 270.
            Assert.Equal(-16384, BitConverter.ToInt16(sim.Peek(&H7CC, 2), 0))
            Assert.Equal("270", ViewedAs(form, "Autopilot", "Autopilot heading"))
        End Using
    End Sub

    <Fact>
    Public Sub RadiosAreWrittenAsHexDigits()
        Using sim As New Driver()
            Dim form = SendTab(sim)
            Row1(form, "Radios", "COM1 frequency", "12345")
            Driver.Handle(form, "btnSend_Click")
            ' The digits after the leading 1 are written as hex digits: 12345 becomes 0x2345,
            ' stored little-endian as 45 23. That is why the raw label shows 2345.
            Assert.Equal(New Byte() {&H45, &H23}, sim.Peek(&H34E, 2))
            Assert.Equal("12345", ViewedAs(form, "Radios", "COM1 frequency"))
            Assert.Equal("2345", form.lblRaw1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BitIsSetAndClearedAlone()
        Using sim As New Driver()
            Dim form = SendTab(sim)
            ' The area starts as 0x55 0xAA. Setting taxi lights, bit 3, gives 0x5D. Clearing logo
            ' lights, which is bit 0 of the second byte and already 0, changes nothing. Clearing
            ' navigation lights, bit 0, gives 0x5C. Setting logo lights turns 0xAA into 0xAB. No
            ' other bit moves.
            sim.Poke(&HD0C, New Byte() {&H55, &HAA})
            Row1(form, "Lights", "Taxi lights", "1")
            Driver.Handle(form, "btnSend_Click")
            Assert.Equal(New Byte() {&H5D, &HAA}, sim.Peek(&HD0C, 2))
            Row1(form, "Lights", "Logo lights", "0")
            Driver.Handle(form, "btnSend_Click")
            Assert.Equal(New Byte() {&H5D, &HAA}, sim.Peek(&HD0C, 2))
            Row1(form, "Lights", "Navigation lights", "0")
            Driver.Handle(form, "btnSend_Click")
            Assert.Equal(New Byte() {&H5C, &HAA}, sim.Peek(&HD0C, 2))
            Row1(form, "Lights", "Logo lights", "1")
            Driver.Handle(form, "btnSend_Click")
            Assert.Equal(New Byte() {&H5C, &HAB}, sim.Peek(&HD0C, 2))
            Assert.Empty(sim.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StringIsWrittenAsTyped()
        Using sim As New Driver()
            Dim form = SendTab(sim)
            ' A longer old title is placed first. The 12 bytes after "Cessna 172" must come back
            ' as zeros, so none of the old text is left behind.
            sim.Poke(&H3D00, Text.Encoding.ASCII.GetBytes("Some longer old title"))
            Row1(form, "Aircraft", "Aircraft title", "Cessna 172")
            Driver.Handle(form, "btnSend_Click")
            Assert.Equal("Cessna 172" & New String(ChrW(0), 12), Text.Encoding.ASCII.GetString(sim.Peek(&H3D00, 22)))
        End Using
    End Sub

    <Fact>
    Public Sub FsControlSendsBothRowsParameterFirst()
        Using sim As New Driver()
            Dim form = SendTab(sim)
            form.cbxCatSend1.Text = "FS Control"
            ' Choosing FS Control fills both rows: the parameter offset 0x3114 in row 1 and the
            ' control offset 0x3110 in row 2, both Int32.
            Assert.Equal({"3114", "Int32", "3110", "Int32"}, {form.tbxOffsetSend1.Text, form.cbxTypeSend1.Text, form.tbxOffsetSend2.Text, form.cbxTypeSend2.Text})
            form.tbxSendData.Text = "7"
            form.tbxSendData2.Text = "65580"
            Driver.Handle(form, "btnSend_Click")
            Assert.Equal(7, BitConverter.ToInt32(sim.Peek(&H3114, 4), 0))
            Assert.Equal(65580, BitConverter.ToInt32(sim.Peek(&H3110, 4), 0))

            ' The parameter is written before the control. A control value that isn't a number shows
            ' the error message and writes nothing for its row, the parameter already sent.
            form.tbxSendData.Text = "9"
            ' The text "abc" is not a number. Only one message is shown, 0x3114 takes the new 9,
            ' and 0x3110 keeps its earlier 65580.
            form.tbxSendData2.Text = "abc"
            Driver.Handle(form, "btnSend_Click")
            ' Pumping lets the Driver's timer collect the error box before the count is checked.
            Driver.Pump()
            Assert.Single(sim.Messages)
            Assert.Equal(9, BitConverter.ToInt32(sim.Peek(&H3114, 4), 0))
            Assert.Equal(65580, BitConverter.ToInt32(sim.Peek(&H3110, 4), 0))
        End Using
    End Sub

End Class
