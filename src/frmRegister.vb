Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Checks a registration key against an e-mail address by Base64-decoding and DES-decrypting the
''' key with a fixed key and IV and requiring the plaintext to equal the entered address. On a match
''' it marks frmFSUIPC licensed and enabled, saves the address and key to a license file, and
''' closes; otherwise it marks frmFSUIPC unlicensed and disabled. Load must run first so AppDir
''' holds the folder.
''' </summary>
Public Class frmRegister
    Dim key() As Byte = {}
    Dim IV As Byte() = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
    Const EncryptionKey As String = "changeme"
    Dim Result As MsgBoxResult
    Dim dlgResult As System.Windows.Forms.DialogResult
    Dim AppDir As String

    ''' <summary>
    ''' Returns the UTF-8 plaintext, or Nothing after a message box when the text is not valid
    ''' Base64 or fails to decrypt.
    ''' </summary>
    Public Function Decrypt(ByVal stringToDecrypt As String) As String
        Try
            Dim inputByteArray(stringToDecrypt.Length) As Byte
            ' DES needs a 64-bit key, so the first 8 characters become its 8 bytes.
            key = System.Text.Encoding.UTF8.GetBytes(EncryptionKey.Substring(0, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(stringToDecrypt)
            Dim ms As New System.IO.MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(key, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' Writes the last block and strips padding; without it the output lacks its tail.
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray)
        Catch ex As Exception
            dlgResult = MessageBox.Show("Make sure you have entered your e-mail address and registration key correctly", "Correct Details", MessageBoxButtons.OK)
            Exit Function
        End Try
    End Function

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        tbxCheck.Text = Decrypt(tbxKey.Text)
        ' A failed decrypt leaves tbxCheck empty, and the non-empty check stops that from matching
        ' an empty address.
        If tbxCheck.Text = tbxEmailAddress.Text And tbxEmailAddress.Text <> "" Then
            Try
                frmFSUIPC.Licensed = 1
                frmFSUIPC.Enabled = True
                'Save Registration Details to AppDir
                Dim objWriter As StreamWriter
                ' CreateText replaces any existing file; line one holds the address, line two the
                ' key.
                objWriter = File.CreateText(AppDir + "\license.lic")
                objWriter.WriteLine(tbxEmailAddress.Text)
                objWriter.WriteLine(tbxKey.Text)
                objWriter.Close()
                dlgResult = MessageBox.Show("License accepted", "License Accepted", MessageBoxButtons.OK)
                If dlgResult = Windows.Forms.DialogResult.OK Then
                    frmFSUIPC.WindowState = FormWindowState.Normal
                    Me.Close()
                End If
            Catch ex As Exception
                MsgBox("Registration Error - " + ex.Message)
            End Try
        Else
            dlgResult = MessageBox.Show("License is not valid, please retry", "License Invalid", MessageBoxButtons.OK)
            frmFSUIPC.Licensed = 0
            frmFSUIPC.Enabled = False
        End If
    End Sub

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AppDir = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Renrifen\Monitor FSUIPC Data"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub
End Class
