' Stand-in for the licence library Stroke_UserMath.dll, which is issued with the product and is
' not to be had here. It ALWAYS REFUSES: every answer is empty and User leaves both codes as
' they are, so UserCheckRight fails at its first question. No key, setting or switch changes that.
Namespace Stroke_UserMath
    Public Class RightUser
        Public Function Ask(ByVal request As String) As String
            Return ""
        End Function

        Public Function PrName(ByVal name As String) As String
            Return ""
        End Function

        Public Function CustomerName() As String
            Return ""
        End Function

        Public Function MachineName() As String
            Return ""
        End Function

        Public Sub User(ByVal question As String, ByRef code1 As String, ByRef code2 As String)
        End Sub
    End Class
End Namespace
