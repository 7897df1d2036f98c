' Keeps eight rows of description, offset, type, calculation, byte count and category in step with
' a shared catalogue held in the FS_ arrays, indexed 1 to FS_Count, and starts the live view.
' Opening a description list rebuilds its items from the catalogue, either by wildcard search or
' by category. Choosing a description copies that catalogue entry's fields into the row's other
' controls. Entering the view tab opens the FSUIPC connection once, copies all eight rows into the
' Descr, Offset, Calc, Type, Cat and Bytes arrays, and then either applies defaults and starts
' playback or refreshes the data. The picture and menu items open the support site, a mail client
' and an About box.
Imports FSUIPC
Imports System.Collections.Generic

Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form


    ' ===========================
    ' Type or select a description from the list box
    ' ===========================

    Private Sub cbxDescr6_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr6.DropDown

        ' Any asterisk switches to search mode: the typed text becomes a Like pattern, and both
        ' sides are upper-cased so matching ignores case. For example, typing *flap* keeps every
        ' description containing FLAP anywhere. Because Like also gives ?, # and [ ] special
        ' meaning, those characters in typed text act as pattern symbols too.
        If InStr(cbxDescr6.Text, "*") > 0 Then ' Search Text
            ' Items are cleared first so each drop-down shows only the current search, not entries
            ' left from the previous one.
            cbxDescr6.Items.Clear()
            For Z = 1 To FS_Count
                If FS_Descr(Z).ToUpper Like (cbxDescr6.Text.ToUpper) Then
                    cbxDescr6.Items.Add(FS_Descr(Z))
                End If
            Next
        Else
            ' Without an asterisk the list is filtered by the row's category box; the literal text
            ' (All) turns the filter off and lists the whole catalogue in catalogue order.
            cbxDescr6.Items.Clear()
            For Z = 1 To FS_Count
                If cbxCat6.Text <> "(All)" Then
                    If FS_Cat(Z) = cbxCat6.Text Then
                        cbxDescr6.Items.Add(FS_Descr(Z))
                    End If
                Else
                    cbxDescr6.Items.Add(FS_Descr(Z))
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same search-or-category logic as row 6, applied to row 7's controls.
    ''' </summary>
    Private Sub cbxDescr7_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr7.DropDown
        If InStr(cbxDescr7.Text, "*") > 0 Then ' Search Text
            cbxDescr7.Items.Clear()
            For Z = 1 To FS_Count
                If FS_Descr(Z).ToUpper Like (cbxDescr7.Text.ToUpper) Then
                    cbxDescr7.Items.Add(FS_Descr(Z))
                End If
            Next
        Else
            cbxDescr7.Items.Clear()
            For Z = 1 To FS_Count
                If cbxCat7.Text <> "(All)" Then
                    If FS_Cat(Z) = cbxCat7.Text Then
                        cbxDescr7.Items.Add(FS_Descr(Z))
                    End If
                Else
                    cbxDescr7.Items.Add(FS_Descr(Z))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Row 8 repeats the row 6 logic; any change to the filtering rules has to be made in each
    ''' copy.
    ''' </summary>
    Private Sub cbxDescr8_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr8.DropDown
        If InStr(cbxDescr8.Text, "*") > 0 Then ' Search Text
            cbxDescr8.Items.Clear()
            For Z = 1 To FS_Count
                If FS_Descr(Z).ToUpper Like (cbxDescr8.Text.ToUpper) Then
                    cbxDescr8.Items.Add(FS_Descr(Z))
                End If
            Next
        Else
            cbxDescr8.Items.Clear()
            For Z = 1 To FS_Count
                If cbxCat8.Text <> "(All)" Then
                    If FS_Cat(Z) = cbxCat8.Text Then
                        cbxDescr8.Items.Add(FS_Descr(Z))
                    End If
                Else
                    cbxDescr8.Items.Add(FS_Descr(Z))
                End If
            Next

        End If
    End Sub

    ' ===========================
    ' Changed dropdown list text AND/OR dropdown list selction
    ' ===========================

    Private Sub cbxDescr1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr1.SelectedIndexChanged
        ' Scans the whole catalogue rather than stopping at the first hit, so when two entries
        ' share a description the fields of the last one win. Empty text is skipped, so clearing
        ' the box leaves the row's other fields unchanged.
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr1.Text And Not cbxDescr1.Text = "" Then
                ' Substring(1, Length - 1) drops the first character of the stored offset, so a
                ' stored A1234 shows as 1234. An empty stored offset would make Substring throw,
                ' so every catalogue offset needs at least one character.
                tbxOffset1.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType1.Text = FS_Type(X)
                tbxCalc1.Text = FS_Calc(X)
                tbxBytes1.Text = FS_Bytes(X)
                ' The category box takes the entry's category, so the next non-search drop-down of
                ' this row lists only that category.
                cbxCat1.Text = FS_Cat(X)
                cbxDescr1.Text = FS_Descr(X)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rows 2 to 8 repeat the row 1 lookup against their own controls.
    ''' </summary>
    Private Sub cbxDescr2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr2.SelectedIndexChanged
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr2.Text And Not cbxDescr2.Text = "" Then
                tbxOffset2.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType2.Text = FS_Type(X)
                tbxCalc2.Text = FS_Calc(X)
                tbxBytes2.Text = FS_Bytes(X)
                cbxCat2.Text = FS_Cat(X)
                cbxDescr2.Text = FS_Descr(X)
            End If
        Next
    End Sub


    Private Sub cbxDescr3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr3.SelectedIndexChanged
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr3.Text And Not cbxDescr3.Text = "" Then
                tbxOffset3.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType3.Text = FS_Type(X)
                tbxCalc3.Text = FS_Calc(X)
                tbxBytes3.Text = FS_Bytes(X)
                cbxCat3.Text = FS_Cat(X)
                cbxDescr3.Text = FS_Descr(X)
            End If
        Next
    End Sub

    Private Sub cbxDescr4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr4.SelectedIndexChanged
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr4.Text And Not cbxDescr4.Text = "" Then
                tbxOffset4.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType4.Text = FS_Type(X)
                tbxCalc4.Text = FS_Calc(X)
                tbxBytes4.Text = FS_Bytes(X)
                cbxCat4.Text = FS_Cat(X)
                cbxDescr4.Text = FS_Descr(X)
            End If
        Next
    End Sub

    Private Sub cbxDescr5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr5.SelectedIndexChanged
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr5.Text And Not cbxDescr5.Text = "" Then
                tbxOffset5.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType5.Text = FS_Type(X)
                tbxCalc5.Text = FS_Calc(X)
                tbxBytes5.Text = FS_Bytes(X)
                cbxCat5.Text = FS_Cat(X)
                cbxDescr5.Text = FS_Descr(X)
            End If
        Next
    End Sub


    Private Sub cbxDescr6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr6.SelectedIndexChanged
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr6.Text And Not cbxDescr6.Text = "" Then
                tbxOffset6.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType6.Text = FS_Type(X)
                tbxCalc6.Text = FS_Calc(X)
                tbxBytes6.Text = FS_Bytes(X)
                cbxCat6.Text = FS_Cat(X)
                cbxDescr6.Text = FS_Descr(X)
            End If
        Next
    End Sub

    Private Sub cbxDescr7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr7.SelectedIndexChanged
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr7.Text And Not cbxDescr7.Text = "" Then
                tbxOffset7.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType7.Text = FS_Type(X)
                tbxCalc7.Text = FS_Calc(X)
                tbxBytes7.Text = FS_Bytes(X)
                cbxCat7.Text = FS_Cat(X)
                cbxDescr7.Text = FS_Descr(X)
            End If
        Next
    End Sub

    Private Sub cbxDescr8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxDescr8.SelectedIndexChanged
        For X = 1 To FS_Count
            If FS_Descr(X) = cbxDescr8.Text And Not cbxDescr8.Text = "" Then
                tbxOffset8.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
                cbxType8.Text = FS_Type(X)
                tbxCalc8.Text = FS_Calc(X)
                tbxBytes8.Text = FS_Bytes(X)
                cbxCat8.Text = FS_Cat(X)
                cbxDescr8.Text = FS_Descr(X)
            End If
        Next
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Process.Start hands the address to the shell, which opens it with the default handler
        ' for web addresses.
        System.Diagnostics.Process.Start("http://www.flightsim-tools.example")
    End Sub

    ''' <summary>
    ''' Opens the same site as the picture.
    ''' </summary>
    Private Sub RenrifenWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenrifenWebsiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.flightsim-tools.example")
    End Sub

    Private Sub EmailTechnicalSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailTechnicalSupportToolStripMenuItem.Click
        ' A mailto target opens the default mail client with the support address filled in.
        System.Diagnostics.Process.Start("mailto:support@flightsim-tools.example")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Title and version come from the assembly information.
        MsgBox(My.Application.Info.Title & " " & My.Application.Info.Version.ToString(), MsgBoxStyle.Information, "About")
    End Sub

    Private Sub TabPageView_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageView.Enter

        ' Only the connection attempt is guarded by FirstTime. The row copy below runs on every
        ' entry, so edits made on other tabs take effect each time this tab is shown.
        If FirstTime = 0 Then ' Just once....
            Try

                ' Open reports failure by throwing, and the Catch treats every exception the same
                ' way.
                FSUIPCConnection.Open()

            Catch

                dlgResult = MessageBox.Show("Please start Flight Simulator software and try again", "Flight Simulator software is not running", MessageBoxButtons.OK)
                ' Switching back to the settings tab and leaving before FirstTime is set means the
                ' next entry to this tab tries to open the connection again.
                TabControl1.SelectedTab = TabPageSettings

                ' Errors are reported as exceptions. This is the easiest way of handling them
                Exit Sub

            End Try


        End If


        ' Copies each row's six controls into the matching slot of the shared arrays, row 1 into
        ' index 1 through row 8 into index 8, before the defaults, playback or refresh step runs.
        Descr(1) = cbxDescr1.Text
        Offset(1) = tbxOffset1.Text
        Calc(1) = tbxCalc1.Text
        Type(1) = cbxType1.Text
        Cat(1) = cbxCat1.Text
        Bytes(1) = tbxBytes1.Text

        Descr(2) = cbxDescr2.Text
        Offset(2) = tbxOffset2.Text
        Calc(2) = tbxCalc2.Text
        Type(2) = cbxType2.Text
        Cat(2) = cbxCat2.Text
        Bytes(2) = tbxBytes2.Text

        Descr(3) = cbxDescr3.Text
        Offset(3) = tbxOffset3.Text
        Calc(3) = tbxCalc3.Text
        Type(3) = cbxType3.Text
        Cat(3) = cbxCat3.Text
        Bytes(3) = tbxBytes3.Text

        Descr(4) = cbxDescr4.Text
        Offset(4) = tbxOffset4.Text
        Calc(4) = tbxCalc4.Text
        Type(4) = cbxType4.Text
        Cat(4) = cbxCat4.Text
        Bytes(4) = tbxBytes4.Text

        Descr(5) = cbxDescr5.Text
        Offset(5) = tbxOffset5.Text
        Calc(5) = tbxCalc5.Text
        Type(5) = cbxType5.Text
        Cat(5) = cbxCat5.Text
        Bytes(5) = tbxBytes5.Text

        Descr(6) = cbxDescr6.Text
        Offset(6) = tbxOffset6.Text
        Calc(6) = tbxCalc6.Text
        Type(6) = cbxType6.Text
        Cat(6) = cbxCat6.Text
        Bytes(6) = tbxBytes6.Text

        Descr(7) = cbxDescr7.Text
        Offset(7) = tbxOffset7.Text
        Calc(7) = tbxCalc7.Text
        Type(7) = cbxType7.Text
        Cat(7) = cbxCat7.Text
        Bytes(7) = tbxBytes7.Text

        Descr(8) = cbxDescr8.Text
        Offset(8) = tbxOffset8.Text
        Calc(8) = tbxCalc8.Text
        Type(8) = cbxType8.Text
        Cat(8) = cbxCat8.Text
        Bytes(8) = tbxBytes8.Text


        ' Stops at the first row with a description. The other fields are not checked, so a row
        ' with only an offset typed counts as blank.
        For X = 1 To 8
            If Not Descr(X) = "" Then
                NotBlank = 1
                Exit For
            End If
        Next

        ' Because NotBlank is not cleared above, once any visit finds a filled slot, this branch runs
        ' on every later visit even if all slots are cleared.
        If NotBlank = 1 Then
            ' FSUIPC_Defaults runs before the pause check, so it happens whether or not the view
            ' is paused.
            FSUIPC_Defaults()
            If DataPaused = 0 Then
                ' Calls the play button's handler directly with no sender or event arguments, so
                ' that handler must not rely on either.
                btnPlay_Click(Nothing, Nothing) ' This starts the timer.
            End If
        Else
            ' Reached only while no visit has yet found a filled description.
            RefreshData()
        End If

        ' Reached only after a successful Open or on a later visit; from here on, entries skip the
        ' connection attempt.
        FirstTime = 1 ' Don't do all that again in the future.
        ' A paused view stays paused: neither the play handler above nor this starts the timer.
        If DataPaused = 0 Then ' Don't start the timer if it's already paused..
            ' Enabling a timer that is already enabled has no effect, so repeated visits do not
            ' stack ticks.
            Timer1.Enabled = True
        End If

    End Sub


End Class
