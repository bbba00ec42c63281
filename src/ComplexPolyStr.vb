''' <summary>
''' Splits polynomial text into signed terms at each "+" or "-" that does not follow an operator or
''' "(", and keeps the full text for the letter check.
''' </summary>
Public Class ComplexPolyStr
    Public str As String
    Private terms As New List(Of String)

    Public Sub New(ByVal text As String)
        str = text
        Dim start As Integer = 0
        ' Index 0 is never a split point, so a leading sign stays on the first term; "-3+4" splits
        ' at index 2 into "-3" and "+4".
        For i As Integer = 1 To text.Length - 1
            ' A sign right after an operator or "(" belongs to its term.
            If "+-".Contains(text(i)) AndAlso Not "+-*/^(".Contains(text(i - 1)) Then
                terms.Add(text.Substring(start, i - start))
                start = i
            End If
        Next
        ' Empty text yields zero terms rather than one empty term.
        If text <> "" Then terms.Add(text.Substring(start))
    End Sub

    Public Function numberOfTerms() As Integer
        Return terms.Count
    End Function

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return New ExprStr(terms(i))
    End Function

    Public Function hasVariableNoConst() As Boolean
        Return str.Any(AddressOf Char.IsLetter)
    End Function
End Class
