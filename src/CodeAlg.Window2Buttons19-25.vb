' Click handlers for the buttons Окно2.Кнопка19 through Окно2.Кнопка25, each of which sets the Url
' property of the object named Окно1.Браузер1 to its own fixed address. Every handler runs the
' same steps in the same order: it returns early while RunProj.isINITIALIZATED is set, builds a
' PropertysSobyt for its own button object, does the assignment, then calls Zavershit. Controls
' are found at runtime through RunProj.GetObjFromUniqName by their dotted unique names, so the
' handlers share state only through RunProj.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module CodeAlg

    Public Sub Окно20Кнопка190_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Clicks that arrive while this flag is set are dropped before any PropertysSobyt is
        ' created, so Zavershit is not called for them either.
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        ' The event object is created before the action and wraps this button's MyObj, the event
        ' arguments, Nothing in the third slot and the event name "Клик".
        Dim sobyt As New PropertysSobyt(Окно20Кнопка190.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка19").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка19").Props.Tag)) Then
            ' The target is looked up by name on each click rather than held in a field, so it is
            ' whatever object RunProj currently registers under that name.
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://gidepark.ru"
        End If

        ' Zavershit runs last; with no Try/Finally, an exception from the lookup or the Url
        ' assignment leaves it uncalled.
        Call sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Same steps as the handler above, using Кнопка20's Tag and its own address.
    ''' </summary>
    Public Sub Окно20Кнопка200_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка200.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка20").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка20").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.cw.ru/"
        End If

        Call sobyt.Zavershit()
    End Sub

    Public Sub Окно20Кнопка210_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка210.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка21").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка21").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://seteviki.biz/"
        End If

        Call sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Same pattern again, for Кнопка22.
    ''' </summary>
    Public Sub Окно20Кнопка220_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка220.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка22").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка22").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://inmlm.ru/"
        End If

        Call sobyt.Zavershit()
    End Sub

    Public Sub Окно20Кнопка230_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка230.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка23").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка23").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.bookmate.com/"
        End If

        Call sobyt.Zavershit()
    End Sub

    Public Sub Окно20Кнопка240_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка240.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка24").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка24").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.bookriver.ru/"
        End If

        Call sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Last handler in the set, for Кнопка25, following the same order of steps.
    ''' </summary>
    Public Sub Окно20Кнопка250_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If

        Dim sobyt As New PropertysSobyt(Окно20Кнопка250.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка25").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка25").Props.Tag)) Then
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.free-lance.ru/"
        End If

        Call sobyt.Zavershit()
    End Sub


End Module
