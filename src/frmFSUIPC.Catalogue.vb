Imports System.IO
Imports System.Security.Cryptography
Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the 8-byte DES key in TheKey, which Decrypt then uses. Up to 8 ASCII characters of
    ''' strKey go into a zeroed 8-byte buffer, so a shorter key leaves trailing zeros and a longer
    ''' one throws, which is shown in a message box. That buffer is SHA-1 hashed and the first 8
    ''' hash bytes are kept.
    ''' </summary>
    Public Sub CreateKey(ByVal strKey As String)
        Try
            Dim desKey() As Byte
            ReDim desKey(7)
            Dim asciiEncode As New System.Text.ASCIIEncoding()
            Call asciiEncode.GetBytes(strKey, 0, strKey.Length, desKey, 0)
            Dim hash As New System.Security.Cryptography.SHA1CryptoServiceProvider
            Dim byteHash() As Byte
            byteHash = hash.ComputeHash(desKey)
            For intCounter As Integer = 0 To 7
                TheKey(intCounter) = byteHash(intCounter)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Decrypts inName into outName with DES using TheKey and Vector, so CreateKey must run first.
    ''' </summary>
    Public Sub Decrypt(ByVal inName As String, ByVal outName As String)
        Dim fin As FileStream = Nothing
        Dim fout As FileStream = Nothing
        Try
            Dim des As DESCryptoServiceProvider
            Dim decryptStream As CryptoStream
            Dim bytesRead As Integer
            Dim out(4096) As Byte
            Dim length As Long = 0
            fin = New FileStream(inName, FileMode.Open, FileAccess.Read)
            fout = New FileStream(outName, FileMode.OpenOrCreate, FileAccess.Write) ' this will be the decrypted file
            ' OpenOrCreate keeps an existing file's bytes, so truncating here stops old data from
            ' trailing the decrypted output.
            fout.SetLength(0)
            Dim inLength = fin.Length
            des = New DESCryptoServiceProvider
            decryptStream = New CryptoStream(fout, des.CreateDecryptor(Me.TheKey, Me.Vector), _
                                        CryptoStreamMode.Write) 'get the input stream into cryptographic stream and write it to output stream

            While (length < inLength)
                'read encrypted input filestream into out and write it to output stream, i.e. file
                bytesRead = fin.Read(out, 0, 4096)
                decryptStream.Write(out, 0, bytesRead)
                length = length + bytesRead
                Console.WriteLine("Processed {0} bytes, {1} bytes total", bytesRead, length)
            End While
            ' Closing writes the final block and strips its padding; without this the end of the
            ' file would be missing.
            decryptStream.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If fin IsNot Nothing Then fin.Close()
            If fout IsNot Nothing Then fout.Close()
        End Try
    End Sub

    Private WithEvents userInput As FSUIPC.UserInputServices

End Class
