Imports FSUIPC

Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes the FSUIPC offsets: slots 1 to 8 from the monitor rows that TabPageView_Enter read,
    ''' slots 9 and 10 from the two send rows. Empty slots are skipped. An offset with a ".n" bit
    ''' suffix, or the type BitArray, is made as a BitArray over its bytes.
    ''' </summary>
    Public Sub FSUIPC_Defaults()
        Offset(9) = tbxOffsetSend1.Text
        Type(9) = cbxTypeSend1.Text
        Bytes(9) = tbxBytesSend1.Text
        Offset(10) = tbxOffsetSend2.Text
        Type(10) = cbxTypeSend2.Text
        Bytes(10) = tbxBytesSend2.Text

        Try
            For X = 1 To 10
                If Offset(X) <> "" Then
                    NewOffset(X) = Offset(X).Substring(0, 4)
                    IntNewOffset(X) = Convert.ToInt32(NewOffset(X), 16)

                    If Offset(X).Length > 4 Or Type(X) = "BitArray" Then
                        Offset_BitArray(X) = New FSUIPC.Offset(Of Collections.BitArray)(IntNewOffset(X), Math.Max(Val(Bytes(X)), 1))
                    ElseIf Type(X) = "Byte" Then
                        Offset_Byte(X) = New FSUIPC.Offset(Of Byte)(IntNewOffset(X))
                    ElseIf Type(X) = "Double" Then
                        Offset_Dble(X) = New FSUIPC.Offset(Of Double)(IntNewOffset(X))
                    ElseIf Type(X) = "Int32" Then
                        Offset_Int32(X) = New FSUIPC.Offset(Of Int32)(IntNewOffset(X))
                    ElseIf Type(X) = "Long" Then
                        Offset_Long(X) = New FSUIPC.Offset(Of Long)(IntNewOffset(X))
                    ElseIf Type(X) = "Short" Then
                        Offset_Short(X) = New FSUIPC.Offset(Of Short)(IntNewOffset(X))
                    ElseIf Type(X) = "Single" Then
                        Offset_Single(X) = New FSUIPC.Offset(Of Single)(IntNewOffset(X))
                    ElseIf Type(X) = "String" Then
                        Offset_String(X) = New FSUIPC.Offset(Of String)(IntNewOffset(X), Bytes(X))
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox("Offset Error - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every offset and shows slots 1 to 8. The calculated value applies the slot's Calc
    ''' forward, the way btnSend_Click applies it turned round. A failure stops the timer first, so
    ''' that it is reported once.
    ''' </summary>
    Public Sub RefreshData()
        Try
            FSUIPCConnection.Process()

            For X = 1 To 8
                Offset_Raw(X) = ""
                Offset_Calc(X) = ""
                If Descr(X) <> "" Then
                    If Offset(X).Length > 4 Or Type(X) = "BitArray" Then
                        Offset_Raw(X) = IIf(Offset_BitArray(X).Value(Val(Mid(Offset(X), 6))), "1", "0")
                    ElseIf Type(X) = "Byte" Then
                        Offset_Raw(X) = Offset_Byte(X).Value
                    ElseIf Type(X) = "Double" Then
                        Offset_Raw(X) = Offset_Dble(X).Value
                    ElseIf Type(X) = "Int32" Then
                        Offset_Raw(X) = Offset_Int32(X).Value
                    ElseIf Type(X) = "Long" Then
                        Offset_Raw(X) = Offset_Long(X).Value
                    ElseIf Type(X) = "Short" And Cat(X) = "Radios" Then
                        ' The counterpart of the hex parse in btnSend_Click: 0x1230 shows as 1230.
                        Offset_Raw(X) = Offset_Short(X).Value.ToString("X4")
                    ElseIf Type(X) = "Short" Then
                        Offset_Raw(X) = Offset_Short(X).Value
                    ElseIf Type(X) = "Single" Then
                        Offset_Raw(X) = Offset_Single(X).Value
                    ElseIf Type(X) = "String" Then
                        Offset_Raw(X) = Offset_String(X).Value
                    End If

                    If Calc(X) = "" Then
                        Offset_Calc(X) = Offset_Raw(X)
                    ElseIf Calc(X).StartsWith("(") Then
                        Offset_Calc(X) = sc.Eval("(" & Offset_Raw(X) & Calc(X).Substring(1))
                    Else
                        Offset_Calc(X) = sc.Eval(Offset_Raw(X) & Calc(X))
                    End If

                    ' The counterpart of btnSend_Click's rule for headings of 180 and more.
                    If Offset(X).EndsWith("7CC") AndAlso Offset_Calc(X) < 0 Then Offset_Calc(X) = Offset_Calc(X) + 360
                End If

                TabPageView.Controls("lblDescr" & X).Text = Descr(X)
                TabPageView.Controls("lblOffset" & X).Text = IIf(Descr(X) <> "", Offset(X), "")
                TabPageView.Controls("lblRaw" & X).Text = Offset_Raw(X)
                TabPageView.Controls("lblCalc" & X).Text = Offset_Calc(X)
            Next
        Catch ex As Exception
            Timer1.Enabled = False
            MsgBox("Refresh Error - " & ex.Message)
        End Try
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        DataPaused = 0
        Timer1.Enabled = True
        btnPlay.Visible = False
        btnRefresh.Visible = False
        btnPause.Visible = True
    End Sub

    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        DataPaused = 1
        Timer1.Enabled = False
        btnPause.Visible = False
        btnPlay.Visible = True
        btnRefresh.Visible = True
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshData()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RefreshData()
    End Sub

    ''' <summary>
    ''' No reading while the rows are edited. TabPageView_Enter starts the timer again unless paused.
    ''' </summary>
    Private Sub TabPageSettings_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPageSettings.Enter
        Timer1.Enabled = False
    End Sub

End Class
