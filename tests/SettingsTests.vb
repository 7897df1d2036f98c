Imports Monitor_FSUIPC

''' <summary>The Settings tab: the encrypted catalogue in every row, the search, and the layouts.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' These are the expected items in order: the two special entries, the catalogue's categories,
    ''' and Custom last. The Send rows add FS Control after these.
    ''' </summary>
    Private Shared ReadOnly Categories As String() = {"(All)", "(None)", "Aircraft", "Autopilot", "Controls", "Lights", "Position", "Radios", "    . . . Custom . . ."}

    ''' <summary>
    ''' The items are turned into strings, so they can be compared with string arrays.
    ''' </summary>
    Private Shared Function Items(ByVal box As ComboBox) As String()
        Return box.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
    End Function

    <Fact>
    Public Sub LoadFillsEveryCategoryListFromTheCatalogue()
        Using sim As New Driver()
            Dim form = sim.Start()
            ' The absence of "Load Error (3)" shows that the catalogue was decrypted and read at
            ' start.
            Assert.False(sim.Said("Load Error (3)"))
            For Each row In {form.cbxCat1, form.cbxCat2, form.cbxCat3, form.cbxCat4, form.cbxCat5, form.cbxCat6, form.cbxCat7, form.cbxCat8}
                Assert.Equal(Categories, Items(row))
            Next
            For Each row In {form.cbxCatSend1, form.cbxCatSend2}
                Assert.Equal(Categories.Concat({"FS Control"}), Items(row))
            Next
            ' The decrypted copy is not left beside the catalogue.
            Assert.False(File.Exists(Path.Combine(sim.DataDir, "renrifen.csv")))
        End Using
    End Sub

    <Fact>
    Public Sub CatalogueIsReadToItsLastBlock()
        Using sim As New Driver()
            ' The form's key is used below to encrypt a replacement catalogue with DES and an
            ' all-zero IV, the same way the shipped file is read.
            Dim key = sim.Start().TheKey
            ' 4,100 bytes encrypt to 4,104: the last block lies past the first 4,096-byte read.
            Dim rows As New Text.StringBuilder("Offset,Descr,Type,Type1,Bytes,Cat,Calc,Active,Min,Max,Compass,Switch,On,Off" & vbCrLf)
            ' Bulk rows are added until the text is at least 4000 characters long.
            While rows.Length < 4000
                rows.Append("0BC8,Bulk row,Int16,Int16,2,Bulk,,1,0,0,0,0,0,0" & vbCrLf)
            End While
            ' The tail row is padded with spaces, so the plain text is exactly 4100 ASCII bytes,
            ' the count written below.
            rows.Append("0BCA,Tail row,Int16,Int16,2,Tail,,1,0,0,0,0,0,0".PadRight(4100 - rows.Length))
            ' The Using block disposes in reverse order: the CryptoStream first, which writes the
            ' final padded block, then the file.
            Using des As New Security.Cryptography.DESCryptoServiceProvider,
                  catalogue As New FileStream(Path.Combine(sim.DataDir, "renrifen.dll"), FileMode.Create),
                  crypt As New Security.Cryptography.CryptoStream(catalogue, des.CreateEncryptor(key, New Byte(7) {}), Security.Cryptography.CryptoStreamMode.Write)
                crypt.Write(Text.Encoding.ASCII.GetBytes(rows.ToString()), 0, 4100)
            End Using
            Assert.Equal(4104, New FileInfo(Path.Combine(sim.DataDir, "renrifen.dll")).Length)
            ' A second start reads the new catalogue. "Tail" appears only if the block past the
            ' first read is decrypted too.
            Assert.Contains("Tail", Items(sim.Start().cbxCat1))
        End Using
    End Sub

    <Fact>
    Public Sub CategoryDescriptionAndSearch()
        Using sim As New Driver()
            Dim form = sim.Start()
            form.cbxCat1.Text = "Radios"
            ' A category lists only its own descriptions, while (All) lists every one of the 28.
            Assert.Equal({"COM1 frequency", "COM2 frequency", "NAV1 frequency", "NAV2 frequency", "Transponder code"}, Items(form.cbxDescr1))
            form.cbxCat1.Text = "(All)"
            Assert.Equal(28, form.cbxDescr1.Items.Count)

            ' A "*" pattern searches every category, whatever the row's category.
            form.cbxCat2.Text = "Radios"
            ' The search matches without regard to case and ignores the row's Radios category. The
            ' DropDown handler is what runs it.
            form.cbxDescr2.Text = "*LIGHTS"
            Driver.Handle(form, "cbxDescr2_DropDown")
            Assert.Equal({"Beacon lights", "Landing lights", "Logo lights", "Navigation lights", "Strobe lights", "Taxi lights"}, Items(form.cbxDescr2))

            ' Choosing a description fills the row, the first character of its offset dropped.
            form.cbxCatSend1.Text = "Autopilot"
            form.cbxDescrSend1.Text = "Autopilot heading"
            ' The Calc and byte count come along with the offset and type.
            Assert.Equal({"07CC", "Short", "*360/65536", "2"}, {form.tbxOffsetSend1.Text, form.cbxTypeSend1.Text, form.tbxCalcSend1.Text, form.tbxBytesSend1.Text})
            form.cbxDescr3.Text = "*TITLE"
            Driver.Handle(form, "cbxDescr3_DropDown")
            ' Picking the first search result fills the whole row, including its category. The
            ' byte count box is shown for this String row.
            form.cbxDescr3.SelectedIndex = 0
            Assert.Equal({"Aircraft title", "3D00", "String", "256", "Aircraft"}, {form.cbxDescr3.Text, form.tbxOffset3.Text, form.cbxType3.Text, form.tbxBytes3.Text, form.cbxCat3.Text})
            Assert.True(form.tbxBytes3.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SaveNewOpenGivesTheRowsBack()
        Using sim As New Driver()
            Dim form = sim.Start()
            form.cbxCat1.Text = "Lights"
            form.cbxDescr1.Text = "Taxi lights"
            form.cbxCat2.Text = "    . . . Custom . . ."
            form.cbxDescr2.Text = "My value"
            form.tbxOffset2.Text = "0264"
            form.cbxType2.Text = "Int32"
            form.tbxCalc2.Text = "/2"
            form.cbxCat8.Text = "Aircraft"
            form.cbxDescr8.Text = "Aircraft title"
            ' The same fields are read before saving and after reopening, so the two arrays can be
            ' compared.
            Dim rows = Function() {form.cbxCat1.Text, form.cbxDescr1.Text, form.tbxOffset1.Text, form.cbxCat2.Text, form.cbxDescr2.Text, form.tbxOffset2.Text, form.cbxType2.Text, form.tbxCalc2.Text, form.cbxDescr8.Text, form.tbxBytes8.Text}
            Dim saved = rows()

            form.SaveFileDialog1.FileName = Path.Combine(sim.DataDir, "mine.cfg")
            ' The FileOk handlers are called directly with the file name set, so no dialog is
            ' shown.
            Driver.Handle(form, "SaveFileDialog1_FileOk", New ComponentModel.CancelEventArgs())
            Driver.Handle(form, "ToolStripNew_Click")
            Assert.Equal("", form.cbxDescr1.Text & form.tbxOffset2.Text & form.cbxDescr8.Text)

            form.OpenFileDialog1.FileName = Path.Combine(sim.DataDir, "mine.cfg")
            Driver.Handle(form, "OpenFileDialog1_FileOk", New ComponentModel.CancelEventArgs())
            Assert.Equal(saved, rows())
            ' The taxi lights row keeps its bit form: offset 0D0C, bit 3.
            Assert.Equal("0D0C.3", form.tbxOffset1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartLoadsTheNewestLayout()
        Using sim As New Driver()
            ' Each layout written here has one row that carries its name as the description, plus
            ' a type.
            Dim header = "No,Category,Descr,Offset,Calc,Type,Bytes" & vbCrLf
            For Each saved In {"older|Short|2020", "newest|Int32|2024", "old|Byte|2022"}
                Dim part = saved.Split("|"c)
                Dim name = Path.Combine(sim.DataDir, part(0) & ".cfg")
                File.WriteAllText(name, header & "1,," & part(0) & ",0264,," & part(1) & "," & vbCrLf)
                ' Only the last write time decides which layout is newest. "newest" is dated 2024,
                ' though it is written second of the three.
                File.SetLastWriteTime(name, New Date(CInt(part(2)), 1, 1))
            Next
            Dim form = sim.Start()
            Assert.Equal("newest", form.cbxDescr1.Text)
            Assert.Equal("Int32", form.cbxType1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FirstStartWithoutLayout()
        Using sim As New Driver()
            Dim form = sim.Start()
            ' With no layout file, "Load Error (4)" is shown and every row stays empty, while the
            ' category lists are still filled.
            Assert.True(sim.Said("Load Error (4)"))
            Assert.Equal(Categories, Items(form.cbxCat1))
            Assert.Equal("", form.cbxCat1.Text & form.cbxDescr1.Text & form.tbxOffset1.Text & form.cbxDescr8.Text)
        End Using
    End Sub
End Class
