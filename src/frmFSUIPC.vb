' Declares the state behind a Windows Forms window whose designer-generated half builds the
' controls declared here through InitializeComponent. Two matching groups of send controls,
' suffixed 1 and 2, each pair an offset box with category, description, type, byte-count and
' calculation fields. Fixed-size String and Integer arrays hold per-index entries of 2001 slots,
' and smaller 12-slot arrays hold per-row values alongside typed FSUIPC.Offset arrays. The
' constructor runs field initializers, including creating a script control, before
' InitializeComponent, and Dispose releases the designer's component container before the base
' form.
Imports System.IO.IsolatedStorage
Imports System.Security.Cryptography
Imports System.IO
Imports FSUIPC

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFSUIPC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees MyBase.Dispose still runs if disposing the component container
        ' throws, so the form's own handle and child controls are always released.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True,
            ' and only if the container was ever created; during finalization other managed
            ' objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls with Handles clauses; the instances
    ''' themselves are assigned by InitializeComponent.
    ''' </summary>
    Friend WithEvents ToolStripOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDemo As System.Windows.Forms.Label
    Friend WithEvents PurchaseFullVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageSend As System.Windows.Forms.TabPage
    Friend WithEvents tbxSendData As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    ''' <summary>
    ''' The first send group has no suffix on its data box, tbxSendData, while every other control
    ''' in the group ends in 1.
    ''' </summary>
    Friend WithEvents tbxBytesSend1 As System.Windows.Forms.TextBox
    Friend WithEvents lblBytesSend1 As System.Windows.Forms.Label
    Friend WithEvents cbxTypeSend1 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalcSend1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbxDescrSend1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbxCatSend1 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffsetSend1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' This second group repeats the first group's control set one for one, with every name ending
    ''' in 2.
    ''' </summary>
    Friend WithEvents tbxSendData2 As System.Windows.Forms.TextBox
    Friend WithEvents tbxBytesSend2 As System.Windows.Forms.TextBox
    Friend WithEvents lblBytesSend2 As System.Windows.Forms.Label
    Friend WithEvents cbxTypeSend2 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxCalcSend2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbxDescrSend2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cbxCatSend2 As System.Windows.Forms.ComboBox
    Friend WithEvents tbxOffsetSend2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label

    Public Licensed As Integer = 0 ' Set to 1 to Test Registered Scenario
    Private Password As String = "Rnf!2008"
    Private ext As String
    Private mainpath As String
    Private n As Integer
    Private targetfile As String
    Private sourcefile As String
    ''' <summary>
    ''' TheKey spans indices 0 To 7, giving eight bytes, the same length as Vector.
    ''' </summary>
    Public TheKey(0 To 7) As Byte
    Private Vector() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}
    Private DataPaused As Integer = 0
    Private FirstTime As Integer = 0
    Private NotBlank As Integer = 0
    Private CurDir As String
    Private AppDir As String

    Private X As Integer
    Private Y As Integer
    Private R As Integer

    Private FileReader As StreamReader
    Private ReadContents As String
    Private I As Integer
    Private SplitOut As Array

    Private Z As Integer

    Private Result As MsgBoxResult

    'FSUIPC String Declarations
    Private FS As Integer
    ''' <summary>
    ''' Every FS_ array uses bounds 0 To 2000, so each holds 2001 entries and any index valid in one
    ''' is valid in all.
    ''' </summary>
    Private FS_Offset(0 To 2000) As String
    Private FS_Descr(0 To 2000) As String
    Private FS_Type(0 To 2000) As String
    Private FS_Type1(0 To 2000) As String
    ''' <summary>
    ''' FS_Bytes is the only Integer array in this group; the others store text.
    ''' </summary>
    Private FS_Bytes(0 To 2000) As Integer
    Private FS_Cat(0 To 2000) As String
    Private FS_Calc(0 To 2000) As String
    Private FS_Active(0 To 2000) As String
    Private FS_Min(0 To 2000) As String
    Private FS_Max(0 To 2000) As String
    Private FS_Compass(0 To 2000) As String
    Private FS_Switch(0 To 2000) As String
    Private FS_On(0 To 2000) As String
    Private FS_Off(0 To 2000) As String
    Private CategoryExists As Integer = 0
    Private FS_Count As Integer

    ''' <summary>
    ''' Bounds 0 To 11 give 12 entries per array, matching the Offset_ and NewOffset arrays below.
    ''' </summary>
    Private Num(0 To 11) As Integer
    Private Cat(0 To 11) As String
    Private Descr(0 To 11) As String
    Private Offset(0 To 11) As String
    Private Calc(0 To 11) As String
    Private Type(0 To 11) As String
    Private Bytes(0 To 11) As String

    Private dlgResult As DialogResult

    Private Offset_Raw(0 To 11) As String
    Private Offset_Calc(0 To 11) As String
    ''' <summary>
    ''' One array per value type lets each of the 12 slots hold an Offset of whichever type it
    ''' needs; declaring the arrays constructs no Offset objects, so each element stays Nothing
    ''' until assigned.
    ''' </summary>
    Private Offset_Byte(0 To 11) As FSUIPC.Offset(Of Byte)
    Private Offset_Dble(0 To 11) As FSUIPC.Offset(Of Double)
    Private Offset_Int32(0 To 11) As FSUIPC.Offset(Of Int32)
    Private Offset_Long(0 To 11) As FSUIPC.Offset(Of Long)
    Private Offset_Short(0 To 11) As FSUIPC.Offset(Of Short)
    Private Offset_Single(0 To 11) As FSUIPC.Offset(Of Single)
    Private Offset_String(0 To 11) As FSUIPC.Offset(Of String)
    Private Offset_BitArray(0 To 11) As FSUIPC.Offset(Of Collections.BitArray)
    ''' <summary>
    ''' This initializer runs when the form is constructed, before InitializeComponent, so the
    ''' script control exists before any control is built.
    ''' </summary>
    Private sc As MSScriptControl.ScriptControl = New MSScriptControl.ScriptControlClass()

    Private EmailAddress As String
    Private CheckKey As String
    Private LicenseKey As String
    Private InputBinary As String
    Private InputSend As String
    Private SendParameter As String
    ''' <summary>
    ''' NewOffset keeps text and IntNewOffset keeps Integer values for the same 12 slots.
    ''' </summary>
    Private NewOffset(0 To 11) As String
    Private IntNewOffset(0 To 11) As Integer

    ''' <summary>
    ''' Visual Basic runs all field initializers above before this body, then InitializeComponent
    ''' creates and lays out the WithEvents controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
