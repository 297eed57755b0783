' Stand-in for the ZwCAD host program (ZwSoft.ZwCAD.ApplicationServices), which is not rebuilt here.
' It holds only what PRIVOTIX calls: the active document of Application.DocumentManager, whose
' SendStringToExecute writes the command it is given to standard output instead of running it.
Namespace ZwSoft.ZwCAD.ApplicationServices
    Public NotInheritable Class Application
        Public Shared ReadOnly Property DocumentManager As New DocumentList
    End Class

    Public Class DocumentList
        Public ReadOnly Property MdiActiveDocument As New Document
    End Class

    Public Class Document
        Public Sub SendStringToExecute(command As String, activate As Boolean, wrapUp As Boolean, echo As Boolean)
            System.Console.WriteLine(command)
        End Sub
    End Class
End Namespace
