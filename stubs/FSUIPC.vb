' Stand-in for FSUIPC's client library, which no registry serves. The flight simulator behind it
' is a host and is not rebuilt: its offset area is a 65,536-byte file whose path the environment
' variable FSUIPC_SIM_FILE gives. Open fails when that file is not there; Process writes every
' offset changed since the last Process into the file, then reads every offset made so far.

Imports System.Collections
Imports System.IO
Imports System.Text

Namespace FSUIPC

    Public Class FSUIPCConnection
        Friend Shared ReadOnly Offsets As New List(Of OffsetBase)
        Private Shared AreaFile As String

        ''' <summary>
        ''' A missing area file stands for a simulator that is not running, and this stub then
        ''' throws FileNotFoundException, where the FSUIPC client throws its own FSUIPCException.
        ''' </summary>
        Public Shared Sub Open()
            Dim path As String = Environment.GetEnvironmentVariable("FSUIPC_SIM_FILE")
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then
                Throw New FileNotFoundException("The flight simulator is not running: no offset area at FSUIPC_SIM_FILE.", path)
            End If
            AreaFile = path
        End Sub

        Public Shared Sub Process()
            Using area As FileStream = OpenArea()
                For Each item As OffsetBase In Offsets
                    Dim data() As Byte = item.Changes()
                    If data IsNot Nothing Then
                        area.Seek(item.Address, SeekOrigin.Begin)
                        area.Write(data, 0, data.Length)
                    End If
                Next
                For Each item As OffsetBase In Offsets
                    ReadInto(area, item)
                Next
            End Using
        End Sub

        ''' <summary>A new offset starts from what the area holds, when the simulator is connected.</summary>
        Friend Shared Sub Register(ByVal item As OffsetBase)
            Offsets.Add(item)
            ' Unlike the FSUIPC client, whose new offsets hold a default value until the next
            ' Process, here an offset made while connected already holds what the area holds.
            If AreaFile IsNot Nothing AndAlso File.Exists(AreaFile) Then
                Using area As FileStream = OpenArea()
                    ReadInto(area, item)
                End Using
            End If
        End Sub

        Private Shared Function OpenArea() As FileStream
            If AreaFile Is Nothing OrElse Not File.Exists(AreaFile) Then
                ' Process without an open connection throws IOException in this stub, where the
                ' FSUIPC client throws FSUIPCException.
                Throw New IOException("The flight simulator is not running: the connection is closed.")
            End If
            Return New FileStream(AreaFile, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        End Function

        Private Shared Sub ReadInto(ByVal area As FileStream, ByVal item As OffsetBase)
            Dim data(item.Length - 1) As Byte
            area.Seek(item.Address, SeekOrigin.Begin)
            area.Read(data, 0, data.Length)
            item.Take(data)
        End Sub
    End Class

    Public MustInherit Class OffsetBase
        Friend Address As Integer
        Friend Length As Integer
        Friend MustOverride Function Changes() As Byte()
        Friend MustOverride Sub Take(ByVal data() As Byte)
    End Class

    Public Class Offset(Of T)
        Inherits OffsetBase

        Private Stored As T
        Private Written As Boolean
        Private LastBits() As Byte

        Public Sub New(ByVal address As Integer)
            Me.New(address, SizeOf())
        End Sub

        Public Sub New(ByVal address As Integer, ByVal length As Integer)
            Me.Address = address
            Me.Length = length
            Take(New Byte(length - 1) {})
            FSUIPCConnection.Register(Me)
        End Sub

        Public Property Value As T
            Get
                Return Stored
            End Get
            Set(ByVal value As T)
                Stored = value
                Written = True
            End Set
        End Property

        Private Shared Function SizeOf() As Integer
            Select Case GetType(T).Name
                Case "Byte", "BitArray", "String" : Return 1
                Case "Int16" : Return 2
                Case "Int32", "Single" : Return 4
                Case Else : Return 8
            End Select
        End Function

        Private Function Bytes() As Byte()
            Dim data(Length - 1) As Byte
            Dim item As Object = Stored
            Dim raw() As Byte
            Select Case GetType(T).Name
                Case "Byte" : raw = New Byte() {CByte(item)}
                Case "Int16" : raw = BitConverter.GetBytes(CShort(item))
                Case "Int32" : raw = BitConverter.GetBytes(CInt(item))
                Case "Int64" : raw = BitConverter.GetBytes(CLng(item))
                Case "Single" : raw = BitConverter.GetBytes(CSng(item))
                Case "Double" : raw = BitConverter.GetBytes(CDbl(item))
                Case "String" : raw = Encoding.ASCII.GetBytes(If(CStr(item), ""))
                Case Else
                    raw = New Byte(Length - 1) {}
                    CType(item, BitArray).CopyTo(raw, 0)
            End Select
            Array.Copy(raw, data, Math.Min(raw.Length, Length))
            Return data
        End Function

        Friend Overrides Function Changes() As Byte()
            Dim data() As Byte = Bytes()
            Dim bitsChanged As Boolean = LastBits IsNot Nothing AndAlso Not CType(data, IStructuralEquatable).Equals(LastBits, StructuralComparisons.StructuralEqualityComparer)
            If Written Or bitsChanged Then Return data
            Return Nothing
        End Function

        Friend Overrides Sub Take(ByVal data() As Byte)
            Dim item As Object
            Select Case GetType(T).Name
                Case "Byte" : item = data(0)
                Case "Int16" : item = BitConverter.ToInt16(data, 0)
                Case "Int32" : item = BitConverter.ToInt32(data, 0)
                Case "Int64" : item = BitConverter.ToInt64(data, 0)
                Case "Single" : item = BitConverter.ToSingle(data, 0)
                Case "Double" : item = BitConverter.ToDouble(data, 0)
                Case "String" : item = Encoding.ASCII.GetString(data).Split(ChrW(0))(0)
                Case Else
                    item = New BitArray(data)
                    LastBits = data
            End Select
            Stored = CType(item, T)
            Written = False
        End Sub
    End Class

    ''' <summary>The program only declares this; the simulator's key and button input is not used.</summary>
    Public Class UserInputServices
    End Class

End Namespace
