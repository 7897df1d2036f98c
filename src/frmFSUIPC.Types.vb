Imports FSUIPC
Imports System.Windows.Forms
Imports System.Security
Imports System.Security.Cryptography


Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only a String offset needs a length. FSUIPC_Defaults copies this box into Bytes(9) and
    ''' passes it as the string size when it makes slot 9.
    ''' </summary>
    Private Sub cbxTypeSend1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTypeSend1.SelectedIndexChanged
        If cbxTypeSend1.Text = "String" Then
            lblBytesSend1.Visible = True
            tbxBytesSend1.Visible = True
        Else
            lblBytesSend1.Visible = False
            ' Hiding the box keeps its text, and FSUIPC_Defaults still copies it. For a bit offset
            ' it becomes the BitArray byte count through Math.Max(Val(...), 1), so an empty box,
            ' Val 0, gives one byte.
            tbxBytesSend1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The second send row feeds Bytes(10) for slot 10 under the same rule.
    ''' </summary>
    Private Sub cbxTypeSend2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTypeSend2.SelectedIndexChanged
        If cbxTypeSend2.Text = "String" Then
            lblBytesSend2.Visible = True
            tbxBytesSend2.Visible = True
        Else
            lblBytesSend2.Visible = False
            tbxBytesSend2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Monitor rows toggle only the box, with no label. SaveData writes this box as the Bytes
    ''' column whether it is shown or not.
    ''' </summary>
    Private Sub cbxType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType1.SelectedIndexChanged
        If cbxType1.Text = "String" Then
            tbxBytes1.Visible = True
        Else
            ' A hidden box keeps its text, so a length typed while the row was String is still
            ' saved after the type changes.
            tbxBytes1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rows 2 to 8 repeat row 1, each with its own type list and box.
    ''' </summary>
    Private Sub cbxType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType2.SelectedIndexChanged
        If cbxType2.Text = "String" Then
            tbxBytes2.Visible = True
        Else
            tbxBytes2.Visible = False
        End If
    End Sub

    Private Sub cbxType3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType3.SelectedIndexChanged
        If cbxType3.Text = "String" Then
            tbxBytes3.Visible = True
        Else
            tbxBytes3.Visible = False
        End If
    End Sub

    Private Sub cbxType4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType4.SelectedIndexChanged
        If cbxType4.Text = "String" Then
            tbxBytes4.Visible = True
        Else
            tbxBytes4.Visible = False
        End If
    End Sub

    Private Sub cbxType5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType5.SelectedIndexChanged
        If cbxType5.Text = "String" Then
            tbxBytes5.Visible = True
        Else
            tbxBytes5.Visible = False
        End If
    End Sub

    Private Sub cbxType6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType6.SelectedIndexChanged
        If cbxType6.Text = "String" Then
            tbxBytes6.Visible = True
        Else
            tbxBytes6.Visible = False
        End If
    End Sub

    Private Sub cbxType7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType7.SelectedIndexChanged
        If cbxType7.Text = "String" Then
            tbxBytes7.Visible = True
        Else
            tbxBytes7.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The handler runs on a change of selected index, so text set in code that leaves the index
    ''' unchanged does not toggle the box.
    ''' </summary>
    Private Sub cbxType8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxType8.SelectedIndexChanged
        If cbxType8.Text = "String" Then
            tbxBytes8.Visible = True
        Else
            tbxBytes8.Visible = False
        End If
    End Sub


End Class
