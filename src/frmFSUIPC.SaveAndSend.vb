' Saves the eight monitor rows to a comma-separated layout file and opens saved layouts. It also
' clears a row when its category is emptied, and writes the two send rows to FSUIPC offsets.
' Saving and opening each take two steps: the toolbar buttons only show a file dialog, and the
' dialog's FileOk handler does the work (SaveData, or ReadLayout followed by ShowLayout).
' btnSend_Click inverts each send row's calc text, builds an expression around the entered value,
' evaluates it, and stores the result in the offset array that matches the chosen type. It calls
' Process once per row, with the first row in slot 9 and the second in slot 10.
Imports System.Xml.Linq
Imports System.Xml.XPath
Imports MSScriptControl
Imports System.Security.Cryptography
Imports System.IO
Imports System.Net.Mail

Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SaveData writes to SaveFileDialog1.FileName, so the dialog must have been confirmed first;
    ''' File.CreateText replaces any file already at that path.
    ''' </summary>
    Public Sub SaveData()

        Dim SW As StreamWriter = File.CreateText(SaveFileDialog1.FileName)

        ' One variable is reused for every row. The placeholder "(None)" is written as an empty
        ' field, so row "1" with category "(None)" and description "Alt" comes out as
        ' "1,,Alt,...".
        Dim ComboBoxTXTcat As String
        If cbxCat1.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat1.Text
        End If
        ' Each row below writes its fields in the same order as this header: number, category,
        ' description, offset, calc, type, bytes.
        SW.WriteLine("No,Category,Descr,Offset,Calc,Type,Bytes")
        SW.WriteLine(lblNo1.Text + "," + ComboBoxTXTcat + "," + cbxDescr1.Text + "," + tbxOffset1.Text + "," + tbxCalc1.Text + "," + cbxType1.Text + "," + tbxBytes1.Text)
        If cbxCat2.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat2.Text
        End If
        SW.WriteLine(lblNo2.Text + "," + ComboBoxTXTcat + "," + cbxDescr2.Text + "," + tbxOffset2.Text + "," + tbxCalc2.Text + "," + cbxType2.Text + "," + tbxBytes2.Text)
        If cbxCat3.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat3.Text
        End If
        SW.WriteLine(lblNo3.Text + "," + ComboBoxTXTcat + "," + cbxDescr3.Text + "," + tbxOffset3.Text + "," + tbxCalc3.Text + "," + cbxType3.Text + "," + tbxBytes3.Text)
        If cbxCat4.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat4.Text
        End If
        SW.WriteLine(lblNo4.Text + "," + ComboBoxTXTcat + "," + cbxDescr4.Text + "," + tbxOffset4.Text + "," + tbxCalc4.Text + "," + cbxType4.Text + "," + tbxBytes4.Text)
        If cbxCat5.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat5.Text
        End If
        SW.WriteLine(lblNo5.Text + "," + ComboBoxTXTcat + "," + cbxDescr5.Text + "," + tbxOffset5.Text + "," + tbxCalc5.Text + "," + cbxType5.Text + "," + tbxBytes5.Text)
        If cbxCat6.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat6.Text
        End If
        SW.WriteLine(lblNo6.Text + "," + ComboBoxTXTcat + "," + cbxDescr6.Text + "," + tbxOffset6.Text + "," + tbxCalc6.Text + "," + cbxType6.Text + "," + tbxBytes6.Text)
        If cbxCat7.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat7.Text
        End If
        SW.WriteLine(lblNo7.Text + "," + ComboBoxTXTcat + "," + cbxDescr7.Text + "," + tbxOffset7.Text + "," + tbxCalc7.Text + "," + cbxType7.Text + "," + tbxBytes7.Text)
        If cbxCat8.Text = "(None)" Then
            ComboBoxTXTcat = ""
        Else
            ComboBoxTXTcat = cbxCat8.Text
        End If
        SW.WriteLine(lblNo8.Text + "," + ComboBoxTXTcat + "," + cbxDescr8.Text + "," + tbxOffset8.Text + "," + tbxCalc8.Text + "," + cbxType8.Text + "," + tbxBytes8.Text)

        ' Close flushes the buffered text to disk; without it the file could be left empty or cut
        ' short.
        SW.Close()

    End Sub

    ''' <summary>
    ''' This runs only when the user confirms the save dialog, and lblStatus is made visible only
    ''' after SaveData has returned.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        SaveData()
        lblStatus.Visible = True
    End Sub

    ''' <summary>
    ''' Loads the chosen layout into the eight rows, as Load does with the newest one.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            ReadLayout(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox("Open Error - " & ex.Message)
        End Try
        ' ShowLayout sits outside the Try, so it still runs after ReadLayout has failed and the
        ' error box has been shown.
        ShowLayout()
    End Sub

    ''' <summary>
    ''' Emptying a category blanks that row's description, offset, calc and type, but leaves the
    ''' Bytes box as it is; rows 2 to 8 below follow the same rule.
    ''' </summary>
    Private Sub cbxCat1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat1.TextChanged
        If cbxCat1.Text = "" Then
            cbxDescr1.Text = ""
            tbxOffset1.Text = ""
            tbxCalc1.Text = ""
            cbxType1.Text = ""
        End If
    End Sub
    Private Sub cbxCat2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat2.TextChanged
        If cbxCat2.Text = "" Then
            cbxDescr2.Text = ""
            tbxOffset2.Text = ""
            tbxCalc2.Text = ""
            cbxType2.Text = ""
        End If
    End Sub
    Private Sub cbxCat3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat3.TextChanged
        If cbxCat3.Text = "" Then
            cbxDescr3.Text = ""
            tbxOffset3.Text = ""
            tbxCalc3.Text = ""
            cbxType3.Text = ""
        End If
    End Sub
    Private Sub cbxCat4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat4.TextChanged
        If cbxCat4.Text = "" Then
            cbxDescr4.Text = ""
            tbxOffset4.Text = ""
            tbxCalc4.Text = ""
            cbxType4.Text = ""
        End If
    End Sub
    Private Sub cbxCat5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat5.TextChanged
        If cbxCat5.Text = "" Then
            cbxDescr5.Text = ""
            tbxOffset5.Text = ""
            tbxCalc5.Text = ""
            cbxType5.Text = ""
        End If
    End Sub
    Private Sub cbxCat6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat6.TextChanged
        If cbxCat6.Text = "" Then
            cbxDescr6.Text = ""
            tbxOffset6.Text = ""
            tbxCalc6.Text = ""
            cbxType6.Text = ""
        End If
    End Sub
    Private Sub cbxCat7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat7.TextChanged
        If cbxCat7.Text = "" Then
            cbxDescr7.Text = ""
            tbxOffset7.Text = ""
            tbxCalc7.Text = ""
            cbxType7.Text = ""
        End If
    End Sub
    Private Sub cbxCat8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCat8.TextChanged
        If cbxCat8.Text = "" Then
            cbxDescr8.Text = ""
            tbxOffset8.Text = ""
            tbxCalc8.Text = ""
            cbxType8.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The registration form is filled with the stored EmailAddress and LicenseKey values before it
    ''' is shown, so an existing registration appears already entered.
    ''' </summary>
    Private Sub RegisterProductToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterProductToolStripMenuItem.Click
        frmRegister.tbxEmailAddress.Text = EmailAddress
        frmRegister.tbxKey.Text = LicenseKey
        frmRegister.Show()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        ' The help file path is built from CurDir, the working directory when the form loaded,
        ' not from AppDir.
        System.Diagnostics.Process.Start(CurDir + "\Monitor FSUIPC Data Incl Send.chm")
    End Sub

    ''' <summary>
    ''' The form stays above other windows for as long as the box is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

    End Sub

    ''' <summary>
    ''' Clearing FileName stops the last name from being offered again. The layout is only loaded
    ''' once the user confirms, in OpenFileDialog1_FileOk.
    ''' </summary>
    Private Sub ToolStripOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripOpen.Click
        OpenFileDialog1.InitialDirectory = AppDir
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' FileName is not cleared here, so the dialog offers the last name used; the file is written
    ''' in SaveFileDialog1_FileOk.
    ''' </summary>
    Private Sub ToolStripSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSave.Click
        SaveFileDialog1.InitialDirectory = AppDir
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each non-empty category is deselected. The row's other fields are then blanked by its cbxCat
    ''' TextChanged handler once the category text is empty, and rows that are already empty are
    ''' skipped.
    ''' </summary>
    Private Sub ToolStripNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripNew.Click
        If cbxCat1.Text <> "" Then cbxCat1.SelectedIndex = -1
        If cbxCat2.Text <> "" Then cbxCat2.SelectedIndex = -1
        If cbxCat3.Text <> "" Then cbxCat3.SelectedIndex = -1
        If cbxCat4.Text <> "" Then cbxCat4.SelectedIndex = -1
        If cbxCat5.Text <> "" Then cbxCat5.SelectedIndex = -1
        If cbxCat6.Text <> "" Then cbxCat6.SelectedIndex = -1
        If cbxCat7.Text <> "" Then cbxCat7.SelectedIndex = -1
        If cbxCat8.Text <> "" Then cbxCat8.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Process.Start with a web address hands it to the default browser.
    ''' </summary>
    Private Sub PurchaseFullVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseFullVersionToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/monitor_fsuipc.html")
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' FSUIPC_Defaults runs before any value is placed in slots 9 and 10 of the offset arrays.
        FSUIPC_Defaults()

        ' The calc text is inverted by swapping * with / and + with -, using ~ as a temporary
        ' marker, so "*0.01+3" becomes "/0.01-3". A ~ typed into the calc text would itself end up
        ' as / or -.
        Dim FormulaSend1 As String
        FormulaSend1 = Replace(tbxCalcSend1.Text, "*", "~")
        FormulaSend1 = Replace(FormulaSend1, "/", "*")
        FormulaSend1 = Replace(FormulaSend1, "~", "/")

        FormulaSend1 = Replace(FormulaSend1, "+", "~")
        FormulaSend1 = Replace(FormulaSend1, "-", "+")
        FormulaSend1 = Replace(FormulaSend1, "~", "-")

        ' Apostrophes are stripped from the formula before it reaches sc.Eval.
        FormulaSend1 = Replace(FormulaSend1, "'", "")

        ' The second send row's formula is inverted in exactly the same way.
        Dim FormulaSend2 As String
        FormulaSend2 = Replace(tbxCalcSend2.Text, "*", "~")
        FormulaSend2 = Replace(FormulaSend2, "/", "*")
        FormulaSend2 = Replace(FormulaSend2, "~", "/")

        FormulaSend2 = Replace(FormulaSend2, "+", "~")
        FormulaSend2 = Replace(FormulaSend2, "-", "+")
        FormulaSend2 = Replace(FormulaSend2, "~", "-")

        FormulaSend2 = Replace(FormulaSend2, "'", "")

        ' One Try covers both rows. If row 1 throws, row 2 is never built or processed, and the
        ' message box shows the exception text.
        Try

        ' With X at 9, the first send row uses slot 9 of whichever offset array matches its type.
        X = 9
        ' When the calc text starts with "(", the entered value is inserted right after that
        ' parenthesis. For example, calc "(+5)*2" inverts to "(-5)/2", and a value of 15 gives
        ' "(15-5)/2", which evaluates to 5.
        If tbxCalcSend1.Text.StartsWith("(") Then
            If cbxTypeSend1.Text = "Byte" Then
                Offset_Byte(X).Value = sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1))
            ElseIf cbxTypeSend1.Text = "Double" Then
                Offset_Dble(X).Value = sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1))
            ElseIf cbxTypeSend1.Text = "Int32" Then
                Offset_Int32(X).Value = sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1))
            ElseIf cbxTypeSend1.Text = "Long" Then
                Offset_Long(X).Value = sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1))
            ElseIf cbxTypeSend1.Text = "Short" Then
                    ' In this branch the 7CC test comes before the Radios test. For a value of 180
                    ' or more, the expression uses 360 minus the value and the result is negated:
                    ' calc "(/2)" inverts to "(*2)", so 270 gives "(90*2)" = 180, stored as -180.
                    ' The comparison converts the text to a number, so non-numeric text throws
                    ' into the Catch.
                    If tbxOffsetSend1.Text.EndsWith("7CC") And tbxSendData.Text >= 180 Then
                        Offset_Short(X).Value = Int(-sc.Eval(FormulaSend1.Substring(0, 1) & (360 - tbxSendData.Text) & FormulaSend1.Substring(1, FormulaSend1.Length - 1)))
                    ElseIf cbxCatSend1.Text = "Radios" Then
                        ' For Radios, the evaluated result is turned into text and read back as
                        ' hexadecimal: a result of 1230 is stored as &H1230, which is 4656.
                        Offset_Short(X).Value = Short.Parse(CStr(sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1))), Globalization.NumberStyles.AllowHexSpecifier)
                    Else
                        Offset_Short(X).Value = Int(sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1)))
                    End If
            ElseIf cbxTypeSend1.Text = "Single" Then
                Offset_Single(X).Value = sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1))
            ElseIf cbxTypeSend1.Text = "String" Then
                Offset_String(X).Value = sc.Eval(FormulaSend1.Substring(0, 1) + tbxSendData.Text + FormulaSend1.Substring(1, FormulaSend1.Length - 1))
            End If
        Else
            ' Without a leading "(", the value goes in front of the whole formula, so 100 with the
            ' inverted formula "/2" evaluates "100/2" = 50. A Byte offset longer than four
            ' characters selects a single bit: the character at index 5 of Offset(X), for example
            ' "3" in "0D0C.3", picks the bit that is set from the entered text.
            If cbxTypeSend1.Text = "Byte" And tbxOffsetSend1.Text.Length = 4 Then
                Offset_Byte(X).Value = sc.Eval(tbxSendData.Text + FormulaSend1)
            ElseIf cbxTypeSend1.Text = "Byte" And tbxOffsetSend1.Text.Length > 4 Then
                Offset_BitArray(X).Value(Offset(X).Substring(5, 1)) = tbxSendData.Text
            ElseIf cbxTypeSend1.Text = "Double" Then
                Offset_Dble(X).Value = sc.Eval(tbxSendData.Text + FormulaSend1)
            ElseIf cbxTypeSend1.Text = "Int32" Then
                Offset_Int32(X).Value = sc.Eval(tbxSendData.Text + FormulaSend1)
            ElseIf cbxTypeSend1.Text = "Long" Then
                Offset_Long(X).Value = sc.Eval(tbxSendData.Text + FormulaSend1)
            ElseIf cbxTypeSend1.Text = "Short" Then
                ' In this branch Radios is tested first, then a bit offset, then the 7CC case. A
                ' Radios row therefore never takes the 7CC path, and a value of 200 with formula
                ' "*1" on a 7CC offset evaluates "160*1" and stores -160.
                If cbxCatSend1.Text = "Radios" Then
                    Offset_Short(X).Value = Short.Parse(CStr(sc.Eval(tbxSendData.Text + FormulaSend1)), Globalization.NumberStyles.AllowHexSpecifier)
                ElseIf tbxOffsetSend1.Text.Length > 4 Then
                    ' For a Short bit offset on row 1, the bit index is taken from the offset text
                    ' box rather than from Offset(X).
                    Offset_BitArray(X).Value(tbxOffsetSend1.Text.Substring(5, 1)) = tbxSendData.Text
                ElseIf tbxOffsetSend1.Text.EndsWith("7CC") And tbxSendData.Text >= 180 Then
                    Offset_Short(X).Value = Int(-sc.Eval((360 - tbxSendData.Text) & FormulaSend1))
                Else
                    Offset_Short(X).Value = sc.Eval(tbxSendData.Text + FormulaSend1)
                End If
            ElseIf cbxTypeSend1.Text = "Single" Then
                Offset_Single(X).Value = sc.Eval(tbxSendData.Text + FormulaSend1)
            ElseIf cbxTypeSend1.Text = "String" Then
                ' String values are stored as typed, without evaluation, whereas the "(" branch
                ' evaluates them.
                Offset_String(X).Value = tbxSendData.Text
            End If
        End If
        ' Process sends row 1's value before row 2 is built, so row 1 is already written if row 2
        ' then fails.
        FSUIPC.FSUIPCConnection.Process()

        ' The second row follows the same rules, using slot 10 and the second row's controls.
        X = 10
        If tbxCalcSend2.Text.StartsWith("(") Then
            If cbxTypeSend2.Text = "Byte" Then
                Offset_Byte(X).Value = sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1))
            ElseIf cbxTypeSend2.Text = "Double" Then
                Offset_Dble(X).Value = sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1))
            ElseIf cbxTypeSend2.Text = "Int32" Then
                Offset_Int32(X).Value = sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1))
            ElseIf cbxTypeSend2.Text = "Long" Then
                Offset_Long(X).Value = sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1))
            ElseIf cbxTypeSend2.Text = "Short" Then
                    If tbxOffsetSend2.Text.EndsWith("7CC") And tbxSendData2.Text >= 180 Then
                        Offset_Short(X).Value = Int(-sc.Eval(FormulaSend2.Substring(0, 1) & (360 - tbxSendData2.Text) & FormulaSend2.Substring(1, FormulaSend2.Length - 1)))
                    ElseIf cbxCatSend2.Text = "Radios" Then
                        Offset_Short(X).Value = Short.Parse(CStr(sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1))), Globalization.NumberStyles.AllowHexSpecifier)
                    Else
                        Offset_Short(X).Value = Int(sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1)))
                    End If
            ElseIf cbxTypeSend2.Text = "Single" Then
                Offset_Single(X).Value = sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1))
            ElseIf cbxTypeSend2.Text = "String" Then
                Offset_String(X).Value = sc.Eval(FormulaSend2.Substring(0, 1) + tbxSendData2.Text + FormulaSend2.Substring(1, FormulaSend2.Length - 1))
            End If
        Else
            If cbxTypeSend2.Text = "Byte" And tbxOffsetSend2.Text.Length = 4 Then
                Offset_Byte(X).Value = sc.Eval(tbxSendData2.Text + FormulaSend2)
            ElseIf cbxTypeSend2.Text = "Byte" And tbxOffsetSend2.Text.Length > 4 Then
                Offset_BitArray(X).Value(Offset(X).Substring(5, 1)) = tbxSendData2.Text
            ElseIf cbxTypeSend2.Text = "Double" Then
                Offset_Dble(X).Value = sc.Eval(tbxSendData2.Text + FormulaSend2)
            ElseIf cbxTypeSend2.Text = "Int32" Then
                Offset_Int32(X).Value = sc.Eval(tbxSendData2.Text + FormulaSend2)
            ElseIf cbxTypeSend2.Text = "Long" Then
                Offset_Long(X).Value = sc.Eval(tbxSendData2.Text + FormulaSend2)
            ElseIf cbxTypeSend2.Text = "Short" Then
                If cbxCatSend2.Text = "Radios" Then
                    Offset_Short(X).Value = Short.Parse(CStr(sc.Eval(tbxSendData2.Text + FormulaSend2)), Globalization.NumberStyles.AllowHexSpecifier)
                ElseIf tbxOffsetSend2.Text.Length > 4 Then
                    ' For row 2, both the Byte and the Short bit cases take the bit index from
                    ' Offset(X).
                    Offset_BitArray(X).Value(Offset(X).Substring(5, 1)) = tbxSendData2.Text
                ElseIf tbxOffsetSend2.Text.EndsWith("7CC") And tbxSendData2.Text >= 180 Then
                    Offset_Short(X).Value = Int(-sc.Eval((360 - tbxSendData2.Text) & FormulaSend2))
                Else
                    Offset_Short(X).Value = sc.Eval(tbxSendData2.Text + FormulaSend2)
                End If
            ElseIf cbxTypeSend2.Text = "Single" Then
                Offset_Single(X).Value = sc.Eval(tbxSendData2.Text + FormulaSend2)
            ElseIf cbxTypeSend2.Text = "String" Then
                Offset_String(X).Value = tbxSendData2.Text
            End If
        End If
        ' A second Process call sends row 2's value on its own.
        FSUIPC.FSUIPCConnection.Process()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Entering the Send tab runs the View tab's Enter handler with Nothing for both sender and
    ''' event arguments, so that handler must not depend on either of them.
    ''' </summary>
    Private Sub TabPageSend_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPageSend.Enter
        TabPageView_Enter(Nothing, Nothing)
    End Sub
End Class
