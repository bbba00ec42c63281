''' <summary>
''' Tests removeAbs through an empty subclass of AbsOperBase. A lone constant gives one step with
''' its absolute value signed "+", tutorial slots 1 to 3 linked and slot 0 empty, and a non-empty
''' second argument wraps the value in parentheses. Letters, several terms or empty text give no
''' steps.
''' </summary>
Public Class AbsOperBaseTests
    Private Class AbsOper
        Inherits AbsOperBase
    End Class

    <Fact>
    Public Sub removeAbsRemovesBarsFromConstant()
        Dim s = New AbsOper().removeAbs(New ComplexPolyStr("-3"), "", "").steps.Single
        Dim link = "The_Real_Number_System.htm#Absolute_Value"
        Assert.Equal("+3", s.expr)
        Assert.Equal("The absolute value of #-3# is #+3#, so the absolute value symbols can be removed.", s.explanation)
        Assert.Equal({Nothing, link, link, link}, s.tutorial)
        Assert.Equal("(+3)", New AbsOper().removeAbs(New ComplexPolyStr("-3"), "2*", "").steps.Single.expr)
    End Sub

    <Theory, InlineData("x"), InlineData("-3+4"), InlineData("")>
    Public Sub removeAbsTurnsAwayOtherInput(ByVal text As String)
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr(text), "", "").steps)
    End Sub
End Class
