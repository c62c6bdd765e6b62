''' <summary>
''' Every handler of the forms reports its errors here: the user is told, in a message box, the
''' form and the method where the error happened, and the two texts after them when they are given.
''' </summary>
Public Class ErrorHandlerHelper

    Public Shared Sub RaiseError(ByVal szFormName As String, ByVal szMethodName As String, ByVal szDescription As String, ByVal szDetails As String)
        Dim szMessage As String = "An error occurred in " & szFormName & "." & szMethodName & "."
        If szDescription <> "" Then szMessage = szMessage & vbCrLf & szDescription
        If szDetails <> "" Then szMessage = szMessage & vbCrLf & szDetails
        MsgBox(szMessage, MsgBoxStyle.Critical, "Software Promotion Toolkit")
    End Sub

End Class
