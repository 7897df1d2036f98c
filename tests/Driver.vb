' Test helper: a data folder with the shipped catalogue and a simulator offset area of their own for each test, the
' program's message boxes answered and recorded, and the form's own handlers called by name.

Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Driver
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly DataDir As String = Path.Combine(Root, "Renrifen", "Monitor FSUIPC Data")
    Public ReadOnly SimFile As String = Path.Combine(Root, "sim.bin")
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Closer As New Timer With {.Interval = 20, .Enabled = True}

    Public Sub New(Optional ByVal licence As String = Nothing)
        Directory.CreateDirectory(DataDir)
        File.WriteAllBytes(SimFile, New Byte(65535) {})
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "renrifen.dll"), Path.Combine(DataDir, "renrifen.dll"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Root)
        Environment.SetEnvironmentVariable("FSUIPC_SIM_FILE", SimFile)
        If licence IsNot Nothing Then File.WriteAllText(Path.Combine(DataDir, "license.lic"), licence)
    End Sub

    ''' <summary>A new main form, loaded as the program loads it.</summary>
    Public Function Start() As frmFSUIPC
        Dim form As New frmFSUIPC()
        form.Show()
        Pump()
        Return form
    End Function

    ''' <summary>Calls one of the form's private handlers, such as "btnPlay_Click".</summary>
    Public Shared Sub Handle(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        Dim method As MethodInfo = target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        method.Invoke(target, New Object() {target, If(e, EventArgs.Empty)})
    End Sub

    Public Shared Sub Pump(Optional ByVal milliseconds As Integer = 100)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Public Sub Poke(ByVal address As Integer, ByVal data() As Byte)
        Using area As New FileStream(SimFile, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
            area.Seek(address, SeekOrigin.Begin)
            area.Write(data, 0, data.Length)
        End Using
    End Sub

    Public Function Peek(ByVal address As Integer, ByVal length As Integer) As Byte()
        Dim data(length - 1) As Byte
        Array.Copy(File.ReadAllBytes(SimFile), address, data, 0, length)
        Return data
    End Function

    ''' <summary>Under Mono a message box is a form of its own; answer OK and keep its text.</summary>
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If open.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open)))
                open.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Public Function Said(ByVal text As String) As Boolean
        Return Messages.Exists(Function(m) m.Contains(text))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Enabled = True
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Dispose()
        Next
        Closer.Dispose()
        Environment.SetEnvironmentVariable("FSUIPC_SIM_FILE", Nothing)
        Directory.Delete(Root, True)
    End Sub
End Class
