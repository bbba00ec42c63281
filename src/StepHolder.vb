''' <summary>
''' SolutionStep records one displayed step, and StepHolder appends steps in order. Each add fills
''' tutorial slot 1, and setTutorialLastStep then fills other slots of the newest step.
''' </summary>
Public Class SolutionStep
    Public expr As String
    Public explanation As String
    Public number As Integer
    Public replaced As String
    ''' <summary>
    ''' Four slots, indices 0 to 3.
    ''' </summary>
    Public tutorial(3) As String
End Class

Public Class StepHolder
    Public startPoly As String
    Public endPoly As String
    Public steps As New List(Of SolutionStep)

    Public Sub New(ByVal parent As StepHolder)
    End Sub

    Public Sub add(ByVal expr As String, ByVal explanation As String, ByVal number As Integer, ByVal replaced As String, ByVal tutorial As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        steps.Add(New SolutionStep With {.expr = expr, .explanation = explanation, .number = number, .replaced = replaced})
        setTutorialLastStep(1, tutorial)
    End Sub

    Public Sub setTutorialLastStep(ByVal n As Integer, ByVal link As String)
        ' steps.Last throws on an empty list, so add must run first.
        steps.Last.tutorial(n) = link
    End Sub
End Class
