' Keeps each row's category and description pickers in step with a table of entries held in
' parallel arrays (FS_Cat, FS_Descr, FS_Offset, FS_Type, FS_Calc, FS_Bytes), indexed 1 to
' FS_Count. Choosing a category clears the row's detail boxes and refills its description list
' with the matching entries, or with every entry for "(All)". Opening a description drop-down
' rebuilds that list, by wildcard pattern when the text holds "*" and otherwise by the row's
' category. Picking a description in a send row copies that entry's fields into the row. The
' arrays and FS_Count must be filled before any of these events fire.
Imports FSUIPC

Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form

      ''' <summary>
      ''' Handles three cases for send row 2: "(None)" or empty locks offset and bytes and makes the
      ''' description a pick-only list; the Custom item unlocks offset and bytes so the user can
      ''' type them; any other category keeps them locked but lets the description be typed, so a
      ''' wildcard pattern can be entered, and fills the list.
      ''' </summary>
      Private Sub cbxCatSend2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCatSend2.SelectedIndexChanged
        ' Runs before any branch, so a category change never leaves stale description items or
        ' details from the previous entry.
        cbxDescrSend2.Items.Clear()
        cbxDescrSend2.Text = ""
        tbxOffsetSend2.Text = ""
        tbxBytesSend2.Text = ""
        tbxCalcSend2.Text = ""
        cbxTypeSend2.Text = ""
        ' Only this branch clears tbxSendData2; the other two leave the data to send untouched.
        If cbxCatSend2.Text = "(None)" Or cbxCatSend2.Text = "" Then
          ' DropDownList stops free typing, so no wildcard search or custom description is
          ' possible until a category is chosen.
          cbxDescrSend2.DropDownStyle = ComboBoxStyle.DropDownList
          tbxOffsetSend2.ReadOnly = True
          tbxBytesSend2.ReadOnly = True
          tbxBytesSend2.ReadOnly = True
          tbxSendData2.Text = ""
          cbxDescrSend2.Text = ""
          tbxOffsetSend2.Text = ""
          tbxCalcSend2.Text = ""
          cbxTypeSend2.Text = ""
          tbxBytesSend2.Text = ""
        Else
          ' Must match the list item exactly, including the leading spaces and dots; any other
          ' spelling falls through to the category-filter branch.
          If cbxCatSend2.Text = "    . . . Custom . . ." Then
            cbxDescrSend2.DropDownStyle = ComboBoxStyle.DropDown
            tbxOffsetSend2.ReadOnly = False
            tbxBytesSend2.ReadOnly = False
            tbxBytesSend2.ReadOnly = False
            cbxDescrSend2.Text = ""
            tbxOffsetSend2.Text = ""
            tbxCalcSend2.Text = ""
            cbxTypeSend2.Text = ""
            tbxBytesSend2.Text = ""
          Else
            ' DropDown style lets the user type a pattern such as "*ALT*" that
            ' cbxDescrSend2_DropDown will later use.
            cbxDescrSend2.DropDownStyle = ComboBoxStyle.DropDown
            tbxOffsetSend2.ReadOnly = True
            tbxBytesSend2.ReadOnly = True
            tbxBytesSend2.ReadOnly = True
            ' Arrays are read from index 1; with FS_Count of 0 the loop body never runs and the
            ' list stays empty.
            For Z = 1 To FS_Count
              ' Example: with FS_Count = 3 and FS_Cat holding "A", "B", "A", choosing "A" adds
              ' FS_Descr(1) then FS_Descr(3), in table order; choosing "(All)" adds all three.
              If cbxCatSend2.Text <> "(All)" Then
                If FS_Cat(Z) = cbxCatSend2.Text Then
                  cbxDescrSend2.Items.Add(FS_Descr(Z))
                End If
              Else
                cbxDescrSend2.Items.Add(FS_Descr(Z))
              End If
            Next Z
          End If
        End If

      End Sub

      ''' <summary>
      ''' Display row 1 differs from the send row: Custom is treated like "(None)", and neither
      ''' read-only flags nor the drop-down style are changed here.
      ''' </summary>
      Private Sub cbxCat1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat1.SelectedIndexChanged
        cbxDescr1.Items.Clear()
        ' Both branches clear the same five boxes, so the detail fields are empty after any
        ' category change.
        If cbxCat1.Text = "(None)" Or cbxCat1.Text = "    . . . Custom . . ." Or cbxCat1.Text = "" Then
          cbxDescr1.Text = ""
          tbxOffset1.Text = ""
          tbxCalc1.Text = ""
          cbxType1.Text = ""
          tbxBytes1.Text = ""
        Else
          cbxDescr1.Text = ""
          tbxOffset1.Text = ""
          tbxBytes1.Text = ""
          tbxCalc1.Text = ""
          cbxType1.Text = ""
          ' Category match is an exact string comparison against FS_Cat, so an entry whose
          ' category differs only in spacing is left out.
          For Z = 1 To FS_Count
            If cbxCat1.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat1.Text Then
                cbxDescr1.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr1.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same behaviour as row 1, applied to the row 2 controls.
      ''' </summary>
      Private Sub cbxCat2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat2.SelectedIndexChanged
        cbxDescr2.Items.Clear()
        If cbxCat2.Text = "(None)" Or cbxCat2.Text = "    . . . Custom . . ." Or cbxCat2.Text = "" Then
          cbxDescr2.Text = ""
          tbxOffset2.Text = ""
          tbxCalc2.Text = ""
          cbxType2.Text = ""
          tbxBytes2.Text = ""
        Else
          cbxDescr2.Text = ""
          tbxOffset2.Text = ""
          tbxBytes2.Text = ""
          tbxCalc2.Text = ""
          cbxType2.Text = ""
          For Z = 1 To FS_Count
            If cbxCat2.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat2.Text Then
                cbxDescr2.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr2.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If

      End Sub

      ''' <summary>
      ''' Same behaviour as row 1, applied to the row 3 controls.
      ''' </summary>
      Private Sub cbxCat3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat3.SelectedIndexChanged
        cbxDescr3.Items.Clear()
        If cbxCat3.Text = "(None)" Or cbxCat3.Text = "    . . . Custom . . ." Or cbxCat3.Text = "" Then
          cbxDescr3.Text = ""
          tbxOffset3.Text = ""
          tbxCalc3.Text = ""
          cbxType3.Text = ""
          tbxBytes3.Text = ""
        Else
          cbxDescr3.Text = ""
          tbxOffset3.Text = ""
          tbxBytes3.Text = ""
          tbxCalc3.Text = ""
          cbxType3.Text = ""
          For Z = 1 To FS_Count
            If cbxCat3.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat3.Text Then
                cbxDescr3.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr3.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same behaviour as row 1, applied to the row 4 controls.
      ''' </summary>
      Private Sub cbxCat4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat4.SelectedIndexChanged
        cbxDescr4.Items.Clear()
        If cbxCat4.Text = "(None)" Or cbxCat4.Text = "    . . . Custom . . ." Or cbxCat4.Text = "" Then
          cbxDescr4.Text = ""
          tbxOffset4.Text = ""
          tbxCalc4.Text = ""
          cbxType4.Text = ""
          tbxBytes4.Text = ""
        Else
          cbxDescr4.Text = ""
          tbxOffset4.Text = ""
          tbxBytes4.Text = ""
          tbxCalc4.Text = ""
          cbxType4.Text = ""
          For Z = 1 To FS_Count
            If cbxCat4.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat4.Text Then
                cbxDescr4.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr4.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same behaviour as row 1, applied to the row 5 controls.
      ''' </summary>
      Private Sub cbxCat5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat5.SelectedIndexChanged
        cbxDescr5.Items.Clear()
        If cbxCat5.Text = "(None)" Or cbxCat5.Text = "    . . . Custom . . ." Or cbxCat5.Text = "" Then
          cbxDescr5.Text = ""
          tbxOffset5.Text = ""
          tbxCalc5.Text = ""
          cbxType5.Text = ""
          tbxBytes5.Text = ""
        Else
          cbxDescr5.Text = ""
          tbxOffset5.Text = ""
          tbxBytes5.Text = ""
          tbxCalc5.Text = ""
          cbxType5.Text = ""
          For Z = 1 To FS_Count
            If cbxCat5.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat5.Text Then
                cbxDescr5.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr5.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same behaviour as row 1, applied to the row 6 controls.
      ''' </summary>
      Private Sub cbxCat6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat6.SelectedIndexChanged
        cbxDescr6.Items.Clear()
        If cbxCat6.Text = "(None)" Or cbxCat6.Text = "    . . . Custom . . ." Or cbxCat6.Text = "" Then
          cbxDescr6.Text = ""
          tbxOffset6.Text = ""
          tbxCalc6.Text = ""
          cbxType6.Text = ""
          tbxBytes6.Text = ""
        Else
          cbxDescr6.Text = ""
          tbxOffset6.Text = ""
          tbxBytes6.Text = ""
          tbxCalc6.Text = ""
          cbxType6.Text = ""
          For Z = 1 To FS_Count
            If cbxCat6.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat6.Text Then
                cbxDescr6.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr6.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same behaviour as row 1, applied to the row 7 controls.
      ''' </summary>
      Private Sub cbxCat7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat7.SelectedIndexChanged
        cbxDescr7.Items.Clear()
        If cbxCat7.Text = "(None)" Or cbxCat7.Text = "    . . . Custom . . ." Or cbxCat7.Text = "" Then
          cbxDescr7.Text = ""
          tbxOffset7.Text = ""
          tbxCalc7.Text = ""
          cbxType7.Text = ""
          tbxBytes7.Text = ""
        Else
          cbxDescr7.Text = ""
          tbxOffset7.Text = ""
          tbxBytes7.Text = ""
          tbxCalc7.Text = ""
          cbxType7.Text = ""
          For Z = 1 To FS_Count
            If cbxCat7.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat7.Text Then
                cbxDescr7.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr7.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same behaviour as row 1, applied to the row 8 controls.
      ''' </summary>
      Private Sub cbxCat8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCat8.SelectedIndexChanged
        cbxDescr8.Items.Clear()
        If cbxCat8.Text = "(None)" Or cbxCat8.Text = "    . . . Custom . . ." Or cbxCat8.Text = "" Then
          cbxDescr8.Text = ""
          tbxOffset8.Text = ""
          tbxCalc8.Text = ""
          cbxType8.Text = ""
          tbxBytes8.Text = ""
        Else
          cbxDescr8.Text = ""
          tbxOffset8.Text = ""
          tbxBytes8.Text = ""
          tbxCalc8.Text = ""
          cbxType8.Text = ""
          For Z = 1 To FS_Count
            If cbxCat8.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat8.Text Then
                cbxDescr8.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr8.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Rebuilds the list each time it opens, so whatever the user has typed acts as a live
      ''' filter; a "*" in the text switches to a pattern search over the whole table, ignoring the
      ''' chosen category.
      ''' </summary>
      Private Sub cbxDescrSend1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescrSend1.DropDown
        If InStr(cbxDescrSend1.Text, "*") > 0 Then
          cbxDescrSend1.Items.Clear()
          For Z = 1 To FS_Count
            ' Both sides are upper-cased, so the Like match ignores case: "*fuel*" becomes
            ' "*FUEL*" and matches any description containing FUEL. Like also gives "?", "#" and
            ' "[...]" pattern meaning.
            If FS_Descr(Z).ToUpper Like cbxDescrSend1.Text.ToUpper Then
              cbxDescrSend1.Items.Add(FS_Descr(Z))
            End If
          Next Z
        Else
          ' Without a "*", the list falls back to the same category filter the category handler
          ' uses, restoring it after an earlier pattern search.
          cbxDescrSend1.Items.Clear()
          For Z = 1 To FS_Count
            If cbxCatSend1.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCatSend1.Text Then
                cbxDescrSend1.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescrSend1.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Scans the whole table rather than using the selected index, because the list may have been
      ''' filled by category, by "(All)" or by pattern, so its positions do not line up with the
      ''' arrays.
      ''' </summary>
      Private Sub cbxDescrSend1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescrSend1.SelectedIndexChanged
        For X = 1 To FS_Count
          ' Every matching entry is applied in turn, so when two entries share a description the
          ' one with the highest index wins.
          If FS_Descr(X) = cbxDescrSend1.Text And cbxDescrSend1.Text <> "" Then
            ' Drops the first character of the stored offset: a 5-character value yields its last
            ' 4 characters. Each offset needs at least one character, or Substring throws.
            tbxOffsetSend1.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
            cbxTypeSend1.Text = FS_Type(X)
            tbxCalcSend1.Text = FS_Calc(X)
            tbxBytesSend1.Text = FS_Bytes(X)
            ' Writes back the entry's own category, so a description found by pattern or under
            ' "(All)" shows where it belongs.
            cbxCatSend1.Text = FS_Cat(X)
            cbxDescrSend1.Text = FS_Descr(X)
          End If
        Next X
      End Sub

      ''' <summary>
      ''' Same filtering as the send row 1 drop-down, for send row 2's description and category
      ''' boxes.
      ''' </summary>
      Private Sub cbxDescrSend2_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescrSend2.DropDown
        If InStr(cbxDescrSend2.Text, "*") > 0 Then
          cbxDescrSend2.Items.Clear()
          For Z = 1 To FS_Count
            If FS_Descr(Z).ToUpper Like cbxDescrSend2.Text.ToUpper Then
              cbxDescrSend2.Items.Add(FS_Descr(Z))
            End If
          Next Z
        Else
          cbxDescrSend2.Items.Clear()
          For Z = 1 To FS_Count
            If cbxCatSend2.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCatSend2.Text Then
                cbxDescrSend2.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescrSend2.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Copies the matching entry's fields into send row 2, with the same last-match-wins and
      ''' offset trimming as send row 1.
      ''' </summary>
      Private Sub cbxDescrSend2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescrSend2.SelectedIndexChanged
        For X = 1 To FS_Count
          If FS_Descr(X) = cbxDescrSend2.Text And cbxDescrSend2.Text <> "" Then
            tbxOffsetSend2.Text = FS_Offset(X).Substring(1, FS_Offset(X).Length - 1)
            cbxTypeSend2.Text = FS_Type(X)
            tbxCalcSend2.Text = FS_Calc(X)
            tbxBytesSend2.Text = FS_Bytes(X)
            ' If this changes the selected category, cbxCatSend2_SelectedIndexChanged runs,
            ' clearing the row's boxes and list. The description is written back on the next line,
            ' after that handler has run.
            cbxCatSend2.Text = FS_Cat(X)
            cbxDescrSend2.Text = FS_Descr(X)
          End If
        Next X
      End Sub

      ''' <summary>
      ''' Same pattern-or-category rebuild as the send drop-downs, for display row 1; picking an
      ''' item here copies no fields into the row.
      ''' </summary>
      Private Sub cbxDescr1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescr1.DropDown
        If InStr(cbxDescr1.Text, "*") > 0 Then
          cbxDescr1.Items.Clear()
          For Z = 1 To FS_Count
            If FS_Descr(Z).ToUpper Like cbxDescr1.Text.ToUpper Then
              cbxDescr1.Items.Add(FS_Descr(Z))
            End If
          Next Z
        Else
          cbxDescr1.Items.Clear()
          For Z = 1 To FS_Count
            If cbxCat1.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat1.Text Then
                cbxDescr1.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr1.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same rebuild for display row 2, filtered by cbxCat2 when no "*" is present.
      ''' </summary>
      Private Sub cbxDescr2_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescr2.DropDown
        If InStr(cbxDescr2.Text, "*") > 0 Then
          cbxDescr2.Items.Clear()
          For Z = 1 To FS_Count
            If FS_Descr(Z).ToUpper Like cbxDescr2.Text.ToUpper Then
              cbxDescr2.Items.Add(FS_Descr(Z))
            End If
          Next Z
        Else
          cbxDescr2.Items.Clear()
          For Z = 1 To FS_Count
            If cbxCat2.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat2.Text Then
                cbxDescr2.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr2.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same rebuild for display row 3, filtered by cbxCat3 when no "*" is present.
      ''' </summary>
      Private Sub cbxDescr3_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescr3.DropDown
        If InStr(cbxDescr3.Text, "*") > 0 Then
          cbxDescr3.Items.Clear()
          For Z = 1 To FS_Count
            If FS_Descr(Z).ToUpper Like cbxDescr3.Text.ToUpper Then
              cbxDescr3.Items.Add(FS_Descr(Z))
            End If
          Next Z
        Else
          cbxDescr3.Items.Clear()
          For Z = 1 To FS_Count
            If cbxCat3.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat3.Text Then
                cbxDescr3.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr3.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same rebuild for display row 4, filtered by cbxCat4 when no "*" is present.
      ''' </summary>
      Private Sub cbxDescr4_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescr4.DropDown
        If InStr(cbxDescr4.Text, "*") > 0 Then
          cbxDescr4.Items.Clear()
          For Z = 1 To FS_Count
            If FS_Descr(Z).ToUpper Like cbxDescr4.Text.ToUpper Then
              cbxDescr4.Items.Add(FS_Descr(Z))
            End If
          Next Z
        Else
          cbxDescr4.Items.Clear()
          For Z = 1 To FS_Count
            If cbxCat4.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat4.Text Then
                cbxDescr4.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr4.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

      ''' <summary>
      ''' Same rebuild for display row 5, filtered by cbxCat5 when no "*" is present.
      ''' </summary>
      Private Sub cbxDescr5_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDescr5.DropDown
        If InStr(cbxDescr5.Text, "*") > 0 Then
          cbxDescr5.Items.Clear()
          For Z = 1 To FS_Count
            If FS_Descr(Z).ToUpper Like cbxDescr5.Text.ToUpper Then
              cbxDescr5.Items.Add(FS_Descr(Z))
            End If
          Next Z
        Else
          cbxDescr5.Items.Clear()
          For Z = 1 To FS_Count
            If cbxCat5.Text <> "(All)" Then
              If FS_Cat(Z) = cbxCat5.Text Then
                cbxDescr5.Items.Add(FS_Descr(Z))
              End If
            Else
              cbxDescr5.Items.Add(FS_Descr(Z))
            End If
          Next Z
        End If
      End Sub

End Class
