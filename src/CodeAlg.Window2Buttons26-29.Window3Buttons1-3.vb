' Click handlers for four Окно2 buttons and three Окно3 buttons. Each one passes the
' RunProj.isINITIALIZATED guard, wraps the click in a PropertysSobyt object, writes a fixed web
' address into the Url of Окно1.Браузер1 when its condition holds, and then calls Zavershit. All
' seven handlers share the one browser found by unique name, so the last button clicked decides
' the page shown there.
Partial Module CodeAlg



    '##############################Кнопки###########################
    ''' <summary>
    ''' Окно20Кнопка260 must be assigned before a click gets past the startup check, because its
    ''' MyObj is read when SS is built.
    ''' </summary>
    Public Sub Окно20Кнопка260_Click(sender As Object, e As EventArgs)
        ' The guard returns before SS is created, so while isINITIALIZATED is true a click creates
        ' no event object, never reaches Zavershit and leaves the browser unchanged.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The event object is built from the module-level Окно20Кнопка260 field rather than from
        ' sender, is labelled "Клик", and gets Nothing as its third argument.
        Dim SS As New PropertysSobyt(Окно20Кнопка260.MyObj, e, Nothing, "Клик")


        ' Both operands look up the same "Окно2.Кнопка26" object and upper-case its Tag with
        ' UCase, and returnBoolean turns the comparison into the branch condition.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка26").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка26").Props.Tag)) Then


            ' The browser is looked up by unique name on every click instead of being kept in a
            ' field, so Окно1.Браузер1 must be resolvable through RunProj whenever this runs.
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://polonsil.ru/"
        End If

        ' Zavershit runs on every path past the guard, whether or not Url was set, so each SS that
        ' is created is finished exactly once.
        SS.Zavershit()
    End Sub

    Public Sub Окно20Кнопка270_Click(sender As Object, e As EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim SS As New PropertysSobyt(Окно20Кнопка270.MyObj, e, Nothing, "Клик")


        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка27").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка27").Props.Tag)) Then


            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.rb.ru/"
        End If

        SS.Zavershit()
    End Sub

    Public Sub Окно20Кнопка280_Click(sender As Object, e As EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim SS As New PropertysSobyt(Окно20Кнопка280.MyObj, e, Nothing, "Клик")


        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка28").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка28").Props.Tag)) Then


            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://dnevnik.ru/"
        End If

        SS.Zavershit()
    End Sub

    Public Sub Окно20Кнопка290_Click(sender As Object, e As EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim SS As New PropertysSobyt(Окно20Кнопка290.MyObj, e, Nothing, "Клик")


        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка29").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка29").Props.Tag)) Then


            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://webnovosti.com/"
        End If

        SS.Zavershit()
    End Sub

    '################################################################
    '############################## Окно3 ###########################
    '################################################################


    '##############################Кнопки###########################
    ''' <summary>
    ''' Same order as the Окно2 buttons: startup check, event wrapper, URL into Окно1.Браузер1, then
    ''' Zavershit.
    ''' </summary>
    Public Sub Окно30Кнопка10_Click(sender As Object, e As EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim SS As New PropertysSobyt(Окно30Кнопка10.MyObj, e, Nothing, "Клик")


        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно3.Кнопка1").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно3.Кнопка1").Props.Tag)) Then


            ' Like the Окно2 handlers, the Окно3 buttons write into the browser on Окно1, so the
            ' page opens in that window and not in Окно3.
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://s2h.ru/"
        End If

        SS.Zavershit()
    End Sub

    Public Sub Окно30Кнопка20_Click(sender As Object, e As EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim SS As New PropertysSobyt(Окно30Кнопка20.MyObj, e, Nothing, "Клик")


        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно3.Кнопка2").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно3.Кнопка2").Props.Tag)) Then


            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://sendez.ru/"
        End If

        SS.Zavershit()
    End Sub

    Public Sub Окно30Кнопка30_Click(sender As Object, e As EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim SS As New PropertysSobyt(Окно30Кнопка30.MyObj, e, Nothing, "Клик")


        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно3.Кнопка3").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно3.Кнопка3").Props.Tag)) Then


            ' The assignment replaces whatever page an earlier Окно2 or Окно3 button set.
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.bposter.net/"
        End If

        SS.Zavershit()
    End Sub

End Module
