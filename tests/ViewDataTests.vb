Imports Monitor_FSUIPC

''' <summary>View Data: live values through the stand-in simulator, Capture, Pause and Refresh.</summary>
Public Class ViewDataTests

    ''' <summary>Row 1: the heading as a Short with its Calc; row 2: one bit of a byte.</summary>
    Private Shared Sub TwoRows(ByVal form As frmFSUIPC)
        ' The fields are set directly, without a category. "0D0C.3" names bit 3 of the byte at
        ' 0x0D0C.
        form.cbxDescr1.Text = "Autopilot heading"
        form.tbxOffset1.Text = "07CC"
        form.cbxType1.Text = "Short"
        form.tbxCalc1.Text = "*360/65536"
        form.cbxDescr2.Text = "Taxi lights"
        form.tbxOffset2.Text = "0D0C.3"
        form.cbxType2.Text = "Byte"
    End Sub

    <Fact>
    Public Sub CaptureShowsLiveValuesWithTheRowsCalc()
        Using sim As New Driver()
            Dim form = sim.Start()
            TwoRows(form)
            ' 16384 * 360 / 65536 = 90, the value expected in lblCalc1.
            sim.Poke(&H7CC, BitConverter.GetBytes(CShort(16384)))
            ' 0x08 has only bit 3 set, so row 2's raw value is 1.
            sim.Poke(&HD0C, New Byte() {&H8})

            form.TabControl1.SelectedTab = form.TabPageView
            ' Entering View starts the timer, and 400 ms leaves room for several ticks.
            Driver.Pump(400)

            Assert.Equal("Autopilot heading", form.lblDescr1.Text)
            Assert.Equal("07CC", form.lblOffset1.Text)
            Assert.Equal("16384", form.lblRaw1.Text)
            Assert.Equal("90", form.lblCalc1.Text)
            Assert.Equal("1", form.lblRaw2.Text)
            ' Rows with no description show empty labels.
            Assert.Equal("", form.lblDescr3.Text)

            ' Live: a new value in the simulator shows on the next ticks.
            sim.Poke(&H7CC, BitConverter.GetBytes(CShort(-16384)))
            ' 0xF7 has every bit except bit 3, so the raw value becomes 0. -16384 gives -90 by the
            ' Calc, and View shows 270.
            sim.Poke(&HD0C, New Byte() {&HF7})
            Driver.Pump(400)
            Assert.Equal("270", form.lblCalc1.Text)
            Assert.Equal("0", form.lblRaw2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PauseHoldsTheValuesUntilRefresh()
        Using sim As New Driver()
            Dim form = sim.Start()
            TwoRows(form)
            sim.Poke(&H7CC, BitConverter.GetBytes(CShort(16384)))
            form.TabControl1.SelectedTab = form.TabPageView
            Driver.Pump(300)
            Assert.Equal("16384", form.lblRaw1.Text)

            ' Pause stops Timer1 and swaps the Pause button for Play and Refresh.
            Driver.Handle(form, "btnPause_Click")
            Assert.False(form.Timer1.Enabled)
            Assert.True(form.btnRefresh.Visible)
            Assert.True(form.btnPlay.Visible)
            Assert.False(form.btnPause.Visible)

            ' A new value in the area while paused leaves the label at 16384.
            sim.Poke(&H7CC, BitConverter.GetBytes(CShort(8192)))
            Driver.Pump(300)
            Assert.Equal("16384", form.lblRaw1.Text)

            ' A click on Refresh first brings the focus back into the page, which raises its Enter.
            Driver.Handle(form, "TabPageView_Enter")
            ' Entering the page again does not restart the timer while paused.
            Driver.Pump(300)
            Assert.False(form.Timer1.Enabled)
            Assert.True(form.btnPlay.Visible And form.btnRefresh.Visible)
            Assert.False(form.btnPause.Visible)
            Assert.Equal("16384", form.lblRaw1.Text)

            Driver.Handle(form, "btnRefresh_Click")
            ' Refresh reads once: 8192 * 360 / 65536 = 45.
            Assert.Equal("8192", form.lblRaw1.Text)
            Assert.Equal("45", form.lblCalc1.Text)

            ' Settings stops the reading; coming back resumes it only when not paused.
            Driver.Handle(form, "btnPlay_Click")
            Assert.True(form.Timer1.Enabled)
            form.TabControl1.SelectedTab = form.TabPageSettings
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StringAndLargeWholeNumberRowsShowBesideTheOthers()
        Using sim As New Driver()
            Dim form = sim.Start()
            TwoRows(form)
            ' Row 3 is a String and row 4 a large whole number from the catalogue.
            form.cbxCat3.Text = "Aircraft"
            form.cbxDescr3.Text = "Aircraft title"
            form.cbxCat4.Text = "Position"
            form.cbxDescr4.Text = "Heading true (deg)"
            sim.Poke(&H7CC, BitConverter.GetBytes(CShort(16384)))
            sim.Poke(&H3D00, Text.Encoding.ASCII.GetBytes("Cessna 172"))
            ' 1073741824 is 2^30, a quarter of 2^32, so the heading shows 90.
            sim.Poke(&H580, BitConverter.GetBytes(1073741824))
            sim.Messages.Clear()

            form.TabControl1.SelectedTab = form.TabPageView
            Driver.Pump(400)

            ' No error boxes appear, the string shows the same text raw and calculated, and the
            ' timer keeps running.
            Assert.Empty(sim.Messages)
            Assert.Equal("90", form.lblCalc1.Text)
            Assert.Equal({"Cessna 172", "Cessna 172"}, {form.lblRaw3.Text, form.lblCalc3.Text})
            Assert.Equal("90", form.lblCalc4.Text)
            Assert.True(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SimulatorNotRunning()
        Using sim As New Driver()
            Dim form = sim.Start()
            TwoRows(form)
            ' Deleting the area before entering View stands for a simulator that is not running.
            File.Delete(sim.SimFile)
            form.TabControl1.SelectedTab = form.TabPageView
            Driver.Pump()
            ' Only the last message is compared, so earlier boxes from loading do not matter.
            Assert.Equal(New String() {"Please start Flight Simulator software and try again"}, sim.Messages.Skip(sim.Messages.Count - 1))
            ' The form falls back to Settings with the timer stopped.
            Assert.Same(form.TabPageSettings, form.TabControl1.SelectedTab)
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SimulatorGoneWhileCapturingIsReportedOnce()
        Using sim As New Driver()
            Dim form = sim.Start()
            TwoRows(form)
            form.TabControl1.SelectedTab = form.TabPageView
            Driver.Pump(200)
            sim.Messages.Clear()

            ' The area disappears between ticks. Over 500 ms, only one "Refresh Error" box is
            ' shown, because the timer is stopped after the first failure.
            File.Delete(sim.SimFile)
            Driver.Pump(500)
            Assert.Equal(1, sim.Messages.Count)
            Assert.StartsWith("Refresh Error", sim.Messages(0))
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub
End Class
