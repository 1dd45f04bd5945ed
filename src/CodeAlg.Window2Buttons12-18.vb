' Seven click handlers, one for each of Кнопка12 to Кнопка18 on Окно2, each set the Url of the
' control Окно1.Браузер1 to its own fixed address. Every handler follows the same order: it
' returns at once while RunProj.isINITIALIZATED is set, otherwise it builds a PropertysSobyt for
' its button, runs its body and calls Zavershit on that object. Controls are looked up by dotted
' unique names through RunProj.GetObjFromUniqName, so those strings must match the project's
' object names.
Partial Module CodeAlg
    Sub Окно20Кнопка120_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' While RunProj.isINITIALIZATED is True the click is ignored completely: no PropertysSobyt
        ' is created and Zavershit is never reached.
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        ' The PropertysSobyt gets the button's MyObj, the event args and the event name "Клик",
        ' and is created before the body runs.
        Dim sobyt As New PropertysSobyt(Окно20Кнопка120.MyObj, e, Nothing, "Клик")
        ' UCase upper-cases the Tag before the comparison, and returnBoolean turns the comparison
        ' result into the Boolean that gates the Url assignment.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка12").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка12").Props.Tag)) Then
            ' Every handler writes this same Url property, so the browser keeps the address of
            ' whichever button was clicked last.
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "www.videoklass.ru"
        End If
        ' Zavershit runs after the body on the same object built above, and only on the path past
        ' the isINITIALIZATED check.
        sobyt.Zavershit()
    End Sub
    Sub Окно20Кнопка130_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка130.MyObj, e, Nothing, "Клик")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка13").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка13").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://twitter.com/"
        End If
        sobyt.Zavershit()
    End Sub
    Sub Окно20Кнопка140_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка140.MyObj, e, Nothing, "Клик")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка14").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка14").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://tweets.ru/"
        End If
        sobyt.Zavershit()
    End Sub
    Sub Окно20Кнопка150_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка150.MyObj, e, Nothing, "Клик")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка15").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка15").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://planeta.rambler.ru/"
        End If
        sobyt.Zavershit()
    End Sub
    Sub Окно20Кнопка160_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка160.MyObj, e, Nothing, "Клик")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка16").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка16").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.myspace.com/"
        End If
        sobyt.Zavershit()
    End Sub
    Sub Окно20Кнопка170_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка170.MyObj, e, Nothing, "Клик")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка17").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка17").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://ruspace.ru/"
        End If
        sobyt.Zavershit()
    End Sub
    Sub Окно20Кнопка180_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка180.MyObj, e, Nothing, "Клик")
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка18").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка18").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://professionali.ru/"
        End If
        ' This handler ends like the others: Zavershit is called on the Кнопка18 object after the
        ' Url assignment.
        sobyt.Zavershit()
    End Sub

End Module
