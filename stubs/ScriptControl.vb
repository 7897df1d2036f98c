' Stand-in for the Windows script control (COM class MSScriptControl.ScriptControl), which is not
' to be had here. It keeps the two members the program calls and evaluates plain arithmetic
' (+ - * / and brackets) for real through System.Data.DataTable.Compute, in Double.

Namespace MSScriptControl

    Public Interface ScriptControl
        Property Language As String
        Function Eval(ByVal Expression As String) As Object
    End Interface

    Public Class ScriptControlClass
        Implements ScriptControl

        Private ReadOnly Table As New System.Data.DataTable()

        Public Property Language As String Implements ScriptControl.Language

        Public Function Eval(ByVal Expression As String) As Object Implements ScriptControl.Eval
            ' As in the script language, the arithmetic is done in Double: every number is made a
            ' Double first, so that no whole-number product overflows Int32 and 0.25*100 is 25.
            Return Table.Compute(Text.RegularExpressions.Regex.Replace(Expression, "\d+(\.\d+)?([eE][+-]?\d+)?", "Convert($0, 'System.Double')"), "")
        End Function
    End Class

End Namespace
