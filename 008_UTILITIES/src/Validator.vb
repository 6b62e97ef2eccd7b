' Accepts an email when a nonempty part without @ comes before an @ and any text follows it.
Imports System.Text.RegularExpressions

Public Class Validator
    Function ValidateEmail(ByVal email As String) As Boolean

        Dim reg As Regex = New Regex("^(?<user>[^@]+)@(?<host>.+)$")
        Dim match As Match = reg.Match(email)

        Return match.Success


    End Function
End Class
