''' <summary>
''' Builds a StepHolder that removes absolute value bars around a single constant term, rewriting it
''' as a plus-signed value, with the surrounding text stored as the step's start and end.
''' </summary>
Public MustInherit Class AbsOperBase

    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
        Dim tempA As String, tempD As String
        Dim explanation As String
        Dim bigstep As New StepHolder(Nothing)
        ' Any other input, such as one with a variable or several terms, returns the StepHolder
        ' with no steps added.
        If Not insideAbs.hasVariableNoConst AndAlso insideAbs.numberOfTerms = 1 Then
            Dim l1 As New ExprStr(insideAbs.getExpr(0).str)
            bigstep.startPoly = beforeabs
            bigstep.endPoly = afterabs
            tempd = "The_Real_Number_System.htm#Absolute_Value"
            tempa = "+" & l1.absNoSign
            explanation = "The absolute value of #" & l1.str & "# is #" & tempa & "#, so the absolute value symbols can be removed."
            ' The bare value is used only when nothing follows and nothing but "+" precedes;
            ' otherwise parentheses keep it grouped with the surrounding text.
            If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
                bigstep.add(tempa, explanation, 1, insideAbs.str, tempd, False, False, False)
            Else
                bigstep.add("(" & tempa & ")", explanation, 1, insideAbs.str, tempd, False, False, False)
            End If

            bigstep.setTutorialLastStep(2, tempd)
            bigstep.setTutorialLastStep(3, tempd)

        End If
        Return bigstep
    End Function


End Class
