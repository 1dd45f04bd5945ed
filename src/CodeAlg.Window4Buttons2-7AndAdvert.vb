' Handles clicks on buttons two through seven and an advert control of window four, each by
' pointing the browser control of window one at a fixed page address. Every handler has the same
' shape: it returns at once while the project's initialization flag is set, otherwise creates an
' event-properties object for the clicked control, checks a condition built from control Tag
' values, sets the browser's Url, and calls Zavershit on the event object last. Controls are
' looked up at run time by their "Window.Control" names through RunProj, so renaming a control in
' the project means updating these strings.
Partial Module CodeAlg


    Public Sub Окно40Кнопка20_Click(sender As System.Object, e As System.EventArgs)
        ' Returning here, before the event object exists, means no Zavershit call is owed on this
        ' path.
        If RunProj.isINITIALIZATED = True Then
            Exit Sub
        End If
        ' Built from the clicked control's MyObj with the label "Клик" and paired with the
        ' Zavershit call at the end, so any new early exit added between them should also call
        ' Zavershit.
        Dim sobs = New PropertysSobyt(Окно40Кнопка20.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка2").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка2").Props.Tag)) Then

            ' The Url is set on window one's browser, found by name, not on any control of window
            ' four.
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://mosgazeta.ru/cgi-bin/free-board/post-message-board.cgi"

        End If

        sobs.Zavershit()
    End Sub

    Public Sub Окно40Кнопка30_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED = True Then
            Exit Sub
        End If
        Dim sobs = New PropertysSobyt(Окно40Кнопка30.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка3").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка3").Props.Tag)) Then

            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://board-portal.example/cgi-bin/!board/form.cgi?yes"

        End If

        sobs.Zavershit()
    End Sub

    Public Sub Окно40Кнопка40_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED = True Then
            Exit Sub
        End If
        Dim sobs = New PropertysSobyt(Окно40Кнопка40.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка4").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка4").Props.Tag)) Then

            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.uzst.biz/cgi-bin/board/add.phtml"

        End If

        sobs.Zavershit()
    End Sub

    Public Sub Окно40Кнопка50_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED = True Then
            Exit Sub
        End If
        Dim sobs = New PropertysSobyt(Окно40Кнопка50.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка5").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка5").Props.Tag)) Then

            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://uka.ru/send/frame.phtml"

        End If

        sobs.Zavershit()
    End Sub

    Public Sub Окно40Кнопка60_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED = True Then
            Exit Sub
        End If
        Dim sobs = New PropertysSobyt(Окно40Кнопка60.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка6").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка6").Props.Tag)) Then

            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.stalkond.ru/boarddm.htm"

        End If

        sobs.Zavershit()
    End Sub

    Public Sub Окно40Кнопка70_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED = True Then
            Exit Sub
        End If
        Dim sobs = New PropertysSobyt(Окно40Кнопка70.MyObj, e, Nothing, "Клик")

        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка7").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка7").Props.Tag)) Then

            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://vidog.ru/viewpage.php?page_id=6"

        End If

        sobs.Zavershit()
    End Sub

    Public Sub Окно40Рекламная0_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED = True Then
            Exit Sub
        End If
        Dim sobs = New PropertysSobyt(Окно40Рекламная0.MyObj, e, Nothing, "Клик")

        ' This handler compares two different controls: button one's Tag on window four against
        ' the browser's Tag. UCase on both sides makes the match case-insensitive, so "abc" and
        ' "ABC" count as equal, and the Url changes only when the two Tags agree.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно4.Кнопка1").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Tag)) Then

            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://s2h.ru/"

        End If

        ' Zavershit runs whether or not the Url was set, because the If block has no exit of its
        ' own.
        sobs.Zavershit()
    End Sub

End Module
