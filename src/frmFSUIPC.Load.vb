' Prepares the monitor form when it loads, and fills the first send row when its category changes.
' Load runs in a fixed order. It reads the license file and decides whether the form is usable,
' fills the type and category lists, then decrypts the data table to a temporary CSV. That CSV
' fills the FS_ arrays and the category lists and is then deleted. Last, Load reads the newest
' saved .cfg layout into the row arrays, which ShowLayout copies into the eight monitor rows. The
' category handler later filters the FS_ arrays and FS_Count built here, while X, FileReader,
' ReadContents and SplitOut are shared scratch fields.
Imports System.IO
Imports System.Drawing.Printing
Imports FSUIPC


Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form

#Region "Register"

    ''' <summary>
    ''' Each stage below has its own Try with a numbered message box, so a failure in one stage is
    ''' reported and the later stages still run.
    ''' </summary>
    Private Sub frmFSUIPC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'Set current directory and get data files directory
            CurDir = System.IO.Directory.GetCurrentDirectory()
            ' Every data file used at load (license, data table, layouts) lives in this folder
            ' under the user's application data directory.
            AppDir = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & "Renrifen\Monitor FSUIPC Data"

            'Verify registration details
            FileReader = File.OpenText(AppDir & "\license.lic")
            FileReader.BaseStream.Seek(0, SeekOrigin.Begin)
            X = 0
            While FileReader.Peek > -1
                ReadContents = FileReader.ReadLine()

                If X = 0 Then EmailAddress = ReadContents
                If X = 1 Then LicenseKey = ReadContents

                X = X + 1
            End While
            FileReader.Close()

        Catch ex As Exception
            MsgBox("Load Error (1) - " & ex.Message)
        End Try

        Try
            ' An empty key skips decryption, so CheckKey keeps its earlier value.
            If LicenseKey <> "" Then CheckKey = frmRegister.Decrypt(LicenseKey)

            ' The decrypted key must equal the stored email exactly, and an empty email never
            ' counts as licensed.
            If CheckKey = EmailAddress And EmailAddress <> "" Then
                Licensed = 1
            Else
                Licensed = 0
            End If

            ' The demo identity is accepted whatever the key holds. It also switches the menu from
            ' registering to purchasing and shows the demo label.
            If EmailAddress = "Demo User" Then
                Licensed = 1
                lblDemo.Visible = True
                RegisterProductToolStripMenuItem.Visible = False
                PurchaseFullVersionToolStripMenuItem.Visible = True
            End If

            If Licensed = 1 Then
                Enabled = True
            Else
                ' An unlicensed user gets the registration form, and this form is minimized
                ' instead of closed.
                frmRegister.Show()
                Me.WindowState = FormWindowState.Minimized
            End If

            sc.Language = "VBScript"

        Catch ex As Exception
            MsgBox("Load Error (2) - " & ex.Message)
        End Try

        'Set data types and value ranges for response data comboboxes
        cbxType1.Items.Add("Byte")
        cbxType1.Items.Add("Double")
        cbxType1.Items.Add("Int32")
        cbxType1.Items.Add("Long")
        cbxType1.Items.Add("Short")
        cbxType1.Items.Add("Single")
        cbxType1.Items.Add("String")
        cbxType2.Items.Add("Byte")
        cbxType2.Items.Add("Double")
        cbxType2.Items.Add("Int32")
        cbxType2.Items.Add("Long")
        cbxType2.Items.Add("Short")
        cbxType2.Items.Add("Single")
        cbxType2.Items.Add("String")
        cbxType3.Items.Add("Byte")
        cbxType3.Items.Add("Double")
        cbxType3.Items.Add("Int32")
        cbxType3.Items.Add("Long")
        cbxType3.Items.Add("Short")
        cbxType3.Items.Add("Single")
        cbxType3.Items.Add("String")
        cbxType4.Items.Add("Byte")
        cbxType4.Items.Add("Double")
        cbxType4.Items.Add("Int32")
        cbxType4.Items.Add("Long")
        cbxType4.Items.Add("Short")
        cbxType4.Items.Add("Single")
        cbxType4.Items.Add("String")
        cbxType5.Items.Add("Byte")
        cbxType5.Items.Add("Double")
        cbxType5.Items.Add("Int32")
        cbxType5.Items.Add("Long")
        cbxType5.Items.Add("Short")
        cbxType5.Items.Add("Single")
        cbxType5.Items.Add("String")
        cbxType6.Items.Add("Byte")
        cbxType6.Items.Add("Double")
        cbxType6.Items.Add("Int32")
        cbxType6.Items.Add("Long")
        cbxType6.Items.Add("Short")
        cbxType6.Items.Add("Single")
        cbxType6.Items.Add("String")
        cbxType7.Items.Add("Byte")
        cbxType7.Items.Add("Double")
        cbxType7.Items.Add("Int32")
        cbxType7.Items.Add("Long")
        cbxType7.Items.Add("Short")
        cbxType7.Items.Add("Single")
        cbxType7.Items.Add("String")
        cbxType8.Items.Add("Byte")
        cbxType8.Items.Add("Double")
        cbxType8.Items.Add("Int32")
        cbxType8.Items.Add("Long")
        cbxType8.Items.Add("Short")
        cbxType8.Items.Add("Single")
        cbxType8.Items.Add("String")

        ' BitArray is added after the seven numeric and string types, so it is the last entry in
        ' every type list, for the send rows too.
        cbxType1.Items.Add("BitArray")
        cbxType2.Items.Add("BitArray")
        cbxType3.Items.Add("BitArray")
        cbxType4.Items.Add("BitArray")
        cbxType5.Items.Add("BitArray")
        cbxType6.Items.Add("BitArray")
        cbxType7.Items.Add("BitArray")
        cbxType8.Items.Add("BitArray")

        cbxTypeSend1.Items.Add("Byte")
        cbxTypeSend1.Items.Add("Double")
        cbxTypeSend1.Items.Add("Int32")
        cbxTypeSend1.Items.Add("Long")
        cbxTypeSend1.Items.Add("Short")
        cbxTypeSend1.Items.Add("Single")
        cbxTypeSend1.Items.Add("String")

        cbxTypeSend2.Items.Add("Byte")
        cbxTypeSend2.Items.Add("Double")
        cbxTypeSend2.Items.Add("Int32")
        cbxTypeSend2.Items.Add("Long")
        cbxTypeSend2.Items.Add("Short")
        cbxTypeSend2.Items.Add("Single")
        cbxTypeSend2.Items.Add("String")

        cbxTypeSend1.Items.Add("BitArray")
        cbxTypeSend2.Items.Add("BitArray")

        'Set category comboboxes
        cbxCat1.Items.Add("(All)")
        ' Every category list starts with these two entries, and the loop below therefore never
        ' adds a data category that repeats them.
        cbxCat1.Items.Add("(None)")
        cbxCat2.Items.Add("(All)")
        cbxCat2.Items.Add("(None)")
        cbxCat3.Items.Add("(All)")
        cbxCat3.Items.Add("(None)")
        cbxCat4.Items.Add("(All)")
        cbxCat4.Items.Add("(None)")
        cbxCat5.Items.Add("(All)")
        cbxCat5.Items.Add("(None)")
        cbxCat6.Items.Add("(All)")
        cbxCat6.Items.Add("(None)")
        cbxCat7.Items.Add("(All)")
        cbxCat7.Items.Add("(None)")
        cbxCat8.Items.Add("(All)")
        cbxCat8.Items.Add("(None)")

        cbxCatSend1.Items.Add("(All)")
        cbxCatSend1.Items.Add("(None)")
        cbxCatSend2.Items.Add("(All)")
        cbxCatSend2.Items.Add("(None)")

        'Load data (monitoring)
        Try


            sourcefile = AppDir & "\renrifen.dll"
            targetfile = AppDir & "\renrifen.csv"


            ' CreateKey runs before Decrypt. The CSV opened next is the path passed to Decrypt as
            ' its target, and the Finally below deletes it.
            CreateKey(Password)
            Decrypt(sourcefile, targetfile)


            'FS Data

            FileReader = File.OpenText(AppDir & "\renrifen.csv")
            FileReader.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Row 0 of the CSV is a header and is skipped, so data rows are stored from index 1.
            ' For a header plus three rows, FS ends at 4 and FS_Count becomes 3.
            FS = 0
            While FileReader.Peek > -1
                CategoryExists = 0

                'Read the next line
                ReadContents = FileReader.ReadLine()

                'Split out each element and assign it to it's proper set of variables
                SplitOut = Split(ReadContents, ",")

                If FS > 0 Then
                    ' Each data row needs at least 14 comma-separated fields. A shorter row
                    ' throws, which skips setting FS_Count and keeps only the rows stored before
                    ' it.
                    FS_Offset(FS) = Trim(SplitOut(0))
                    FS_Descr(FS) = Trim(SplitOut(1))
                    FS_Type(FS) = Trim(SplitOut(2))
                    FS_Type1(FS) = Trim(SplitOut(3))
                    FS_Bytes(FS) = Trim(SplitOut(4))
                    FS_Cat(FS) = Trim(SplitOut(5))
                    FS_Calc(FS) = Trim(SplitOut(6))
                    FS_Active(FS) = Trim(SplitOut(7))
                    FS_Min(FS) = Trim(SplitOut(8))
                    FS_Max(FS) = Trim(SplitOut(9))
                    FS_Compass(FS) = Trim(SplitOut(10))
                    FS_Switch(FS) = Trim(SplitOut(11))
                    FS_On(FS) = Trim(SplitOut(12))
                    FS_Off(FS) = Trim(SplitOut(13))

                    'Determine category list and populate category comboboxes
                    For X = 0 To cbxCat1.Items.Count - 1
                        ' Only cbxCat1 is searched for duplicates. Every list gets the same Adds,
                        ' so all ten stay in step.
                        If cbxCat1.Items(X) = FS_Cat(FS) Then CategoryExists = 1
                    Next

                    If CategoryExists = 0 Then
                        cbxCat1.Items.Add(FS_Cat(FS))
                        cbxCat2.Items.Add(FS_Cat(FS))
                        cbxCat3.Items.Add(FS_Cat(FS))
                        cbxCat4.Items.Add(FS_Cat(FS))
                        cbxCat5.Items.Add(FS_Cat(FS))
                        cbxCat6.Items.Add(FS_Cat(FS))
                        cbxCat7.Items.Add(FS_Cat(FS))
                        cbxCat8.Items.Add(FS_Cat(FS))
                        cbxCatSend1.Items.Add(FS_Cat(FS))
                        cbxCatSend2.Items.Add(FS_Cat(FS))
                    End If

                End If

                FS = FS + 1
            End While

            ' With an empty CSV, FS ends at 0 and FS_Count is -1, so loops from 1 To FS_Count run
            ' zero times.
            FS_Count = FS - 1

        Catch ex As Exception
            MsgBox("Load Error (3) - " & ex.Message)
        Finally
            ' The reader is closed and the decrypted CSV deleted even when a row above throws.
            If FileReader IsNot Nothing Then FileReader.Close()
            If File.Exists(AppDir & "\renrifen.csv") Then System.IO.File.Delete(AppDir & "\renrifen.csv")
        End Try

        ' With Sorted off, the Adds below append at the end instead of being placed by order, so
        ' Custom and FS Control follow the data categories.
        cbxCat1.Sorted = False
        cbxCat2.Sorted = False
        cbxCat3.Sorted = False
        cbxCat4.Sorted = False
        cbxCat5.Sorted = False
        cbxCat6.Sorted = False
        cbxCat7.Sorted = False
        cbxCat8.Sorted = False
        cbxCatSend1.Sorted = False
        cbxCatSend2.Sorted = False

        ' Demo users get neither the Custom entry nor the send-only FS Control entry.
        If EmailAddress <> "Demo User" Then
            cbxCat1.Items.Add("    . . . Custom . . .")
            cbxCat2.Items.Add("    . . . Custom . . .")
            cbxCat3.Items.Add("    . . . Custom . . .")
            cbxCat4.Items.Add("    . . . Custom . . .")
            cbxCat5.Items.Add("    . . . Custom . . .")
            cbxCat6.Items.Add("    . . . Custom . . .")
            cbxCat7.Items.Add("    . . . Custom . . .")
            cbxCat8.Items.Add("    . . . Custom . . .")
            cbxCatSend1.Items.Add("    . . . Custom . . .")
            cbxCatSend2.Items.Add("    . . . Custom . . .")
            cbxCatSend1.Items.Add("FS Control")
            cbxCatSend2.Items.Add("FS Control")
        End If

        'Load data (sending)
        Try
            Dim FileList(100) As Date
            Dim FileIns As System.IO.DirectoryInfo = New IO.DirectoryInfo(AppDir)
            Dim Files() As System.IO.FileInfo = FileIns.GetFiles("*.cfg")
            Dim objFile As System.IO.FileInfo
            Dim NewFile As String
            Dim NewestTime As Date

            ' Each .cfg file takes one slot from index 1, and the one with the latest write time
            ' wins.
            X = 1
            For Each objFile In Files
                ' The write time goes through its string form before it is stored as a Date, so
                ' files are compared at that string's precision.
                FileList(X) = objFile.LastWriteTime.ToString

                If FileList(X) > NewestTime Then
                    NewestTime = FileList(X)
                    NewFile = objFile.FullName
                End If

                X = X + 1
            Next

            ' With no .cfg files, NewFile stays Nothing, so ReadLayout throws and Load Error (4)
            ' is shown. ShowLayout still runs on whatever the row arrays hold.
            ReadLayout(NewFile)

        Catch ex As Exception
            MsgBox("Load Error (4) - " & ex.Message)
        End Try

        ShowLayout()


    End Sub

    ''' <summary>
    ''' Reads a saved layout (.cfg) into the row arrays. Load reads the newest one at start and
    ''' Open reads the chosen one.
    ''' </summary>
    Private Sub ReadLayout(ByVal NewFile As String)
        FileReader = File.OpenText(NewFile)
        FileReader.BaseStream.Seek(0, SeekOrigin.Begin)
        X = 1
        I = 0
        Try
            While FileReader.Peek > -1
                'Read the next line
                ReadContents = FileReader.ReadLine()

                'Split out each element and assign it to it's proper set of variables
                SplitOut = Split(ReadContents, ",")

                If I >= 1 Then
                    Num(X) = Trim(SplitOut(0))
                    ' Cat is the only field left untrimmed, so a saved Custom category keeps the
                    ' leading spaces of its label. Each row needs at least seven fields.
                    Cat(X) = SplitOut(1)
                    Descr(X) = Trim(SplitOut(2))
                    Offset(X) = Trim(SplitOut(3))
                    Calc(X) = Trim(SplitOut(4))
                    Type(X) = Trim(SplitOut(5))
                    Bytes(X) = Trim(SplitOut(6))
                    X = X + 1
                End If

                I = I + 1
            End While
        Finally
            ' The Finally closes the reader even when a short row throws, and the exception still
            ' reaches the caller.
            FileReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the eight rows from the row arrays. Each category is set first, because choosing it
    ''' clears the row and fills its description list.
    ''' </summary>
    Private Sub ShowLayout()
        'Display default FSUIPC Monitor Frame
        cbxCat1.Text = Cat(1)
        ' Only rows 1 to 8 of the arrays are shown. Rows beyond 8 read from a layout stay in the
        ' arrays unused here.
        cbxDescr1.Text = Descr(1)
        tbxOffset1.Text = Offset(1)
        tbxCalc1.Text = Calc(1)
        cbxType1.Text = Type(1)
        tbxBytes1.Text = Bytes(1)

        cbxCat2.Text = Cat(2)
        cbxDescr2.Text = Descr(2)
        tbxOffset2.Text = Offset(2)
        tbxCalc2.Text = Calc(2)
        cbxType2.Text = Type(2)
        tbxBytes2.Text = Bytes(2)

        cbxCat3.Text = Cat(3)
        cbxDescr3.Text = Descr(3)
        tbxOffset3.Text = Offset(3)
        tbxCalc3.Text = Calc(3)
        cbxType3.Text = Type(3)
        tbxBytes3.Text = Bytes(3)

        cbxCat4.Text = Cat(4)
        cbxDescr4.Text = Descr(4)
        tbxOffset4.Text = Offset(4)
        tbxCalc4.Text = Calc(4)
        cbxType4.Text = Type(4)
        tbxBytes4.Text = Bytes(4)

        cbxCat5.Text = Cat(5)
        cbxDescr5.Text = Descr(5)
        tbxOffset5.Text = Offset(5)
        tbxCalc5.Text = Calc(5)
        cbxType5.Text = Type(5)
        tbxBytes5.Text = Bytes(5)

        cbxCat6.Text = Cat(6)
        cbxDescr6.Text = Descr(6)
        tbxOffset6.Text = Offset(6)
        tbxCalc6.Text = Calc(6)
        cbxType6.Text = Type(6)
        tbxBytes6.Text = Bytes(6)

        cbxCat7.Text = Cat(7)
        cbxDescr7.Text = Descr(7)
        tbxOffset7.Text = Offset(7)
        tbxCalc7.Text = Calc(7)
        cbxType7.Text = Type(7)
        tbxBytes7.Text = Bytes(7)

        cbxCat8.Text = Cat(8)
        cbxDescr8.Text = Descr(8)
        tbxOffset8.Text = Offset(8)
        tbxCalc8.Text = Calc(8)
        cbxType8.Text = Type(8)
        tbxBytes8.Text = Bytes(8)
    End Sub

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        ' Closing the form ends the program only if this is the application's main form.
        Me.Close()
    End Sub


#End Region

    ''' <summary>
    ''' Any change of category first empties the description list and the row's fields, so nothing
    ''' from the previous category survives into the new one.
    ''' </summary>
    Private Sub cbxCatSend1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCatSend1.SelectedIndexChanged
        'Reset data in simulator send data frame
        cbxDescrSend1.Items.Clear()
        cbxDescrSend1.Text = ""
        tbxOffsetSend1.Text = ""
        tbxBytesSend1.Text = ""
        tbxCalcSend1.Text = ""
        cbxTypeSend1.Text = ""

        'Data loading option based on type of data requested
        If cbxCatSend1.Text = "(None)" Or cbxCatSend1.Text = "" Then
            ' None or a blank category locks the row: the description becomes pick-only, the
            ' offset and byte count become read-only, and the send value is cleared.
            cbxDescrSend1.DropDownStyle = ComboBoxStyle.DropDownList
            tbxOffsetSend1.ReadOnly = True
            tbxBytesSend1.ReadOnly = True
            tbxBytesSend1.ReadOnly = True
            tbxSendData.Text = ""
            cbxDescrSend1.Text = ""
            tbxOffsetSend1.Text = ""
            tbxCalcSend1.Text = ""
            cbxTypeSend1.Text = ""
            tbxBytesSend1.Text = ""
        ElseIf cbxCatSend1.Text = "    . . . Custom . . ." Then
            ' Custom unlocks description, offset and byte count, so the user types every field by
            ' hand.
            cbxDescrSend1.DropDownStyle = ComboBoxStyle.DropDown
            tbxOffsetSend1.ReadOnly = False
            tbxBytesSend1.ReadOnly = False
            tbxBytesSend1.ReadOnly = False
            cbxDescrSend1.Text = ""
            tbxOffsetSend1.Text = ""
            tbxCalcSend1.Text = ""
            cbxTypeSend1.Text = ""
            tbxBytesSend1.Text = ""
        ElseIf cbxCatSend1.Text = "FS Control" Then
            cbxDescrSend1.DropDownStyle = ComboBoxStyle.DropDown
            tbxOffsetSend1.ReadOnly = False
            tbxBytesSend1.ReadOnly = False
            tbxBytesSend1.ReadOnly = False
            ' FS Control presets both send rows. Row 1 is the parameter at 3114 with send value 0,
            ' and row 2 is the control number at 3110. Each is Int32 with byte count 2, and row 2
            ' is filled even though it has its own category list.
            cbxDescrSend1.Text = "Parameter"
            tbxOffsetSend1.Text = "3114"
            tbxCalcSend1.Text = ""
            cbxTypeSend1.Text = "Int32"
            tbxBytesSend1.Text = "2"
            tbxSendData.Text = "0"

            cbxDescrSend2.DropDownStyle = ComboBoxStyle.DropDown
            tbxOffsetSend2.ReadOnly = False
            tbxBytesSend2.ReadOnly = False
            tbxBytesSend2.ReadOnly = False
            cbxDescrSend2.Text = "Control Number"
            tbxOffsetSend2.Text = "3110"
            tbxCalcSend2.Text = ""
            cbxTypeSend2.Text = "Int32"
            tbxBytesSend2.Text = "2"

            ' Focus moves to the second row's send value, the one left to type for a control.
            tbxSendData2.Focus()
        Else
            cbxDescrSend1.DropDownStyle = ComboBoxStyle.DropDown
            ' A data category keeps offset and byte count read-only, so they can come only from
            ' the chosen description.
            tbxOffsetSend1.ReadOnly = True
            tbxBytesSend1.ReadOnly = True
            tbxBytesSend1.ReadOnly = True

            ' Descriptions are listed in CSV order. For example, with category Engine, only rows
            ' whose FS_Cat is Engine are added, while (All) adds every row from 1 to FS_Count.
            For Z = 1 To FS_Count
                If cbxCatSend1.Text <> "(All)" Then
                    If FS_Cat(Z) = cbxCatSend1.Text Then
                        cbxDescrSend1.Items.Add(FS_Descr(Z))
                    End If
                Else
                    cbxDescrSend1.Items.Add(FS_Descr(Z))
                End If
            Next
        End If


    End Sub

End Class
