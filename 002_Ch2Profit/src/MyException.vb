' An exception that also carries the name of the field whose validation failed, so a caller can
' select that input.
Option Explicit On
Option Strict On

Public Class MyException
    Inherits ApplicationException

    Private mstrProblemField As String

    Public ReadOnly Property ProblemField() As Object
        Get
            Return (mstrProblemField)
        End Get
    End Property

    Public Sub New _
        (ByVal strMessage As String, _
         ByVal strProblemField As String)

        MyBase.New(strMessage)
        ' Kept exactly as passed, because callers match it against fixed field names.
        mstrProblemField = strProblemField

    End Sub


End Class
