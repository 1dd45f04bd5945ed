' Handles closing for several windows and links the first window's browser, text box, buttons and
' toolbar items to one another. The closing handlers for every window follow one pattern.
' FormClosing either cancels the close and hides the window, or hides it and calls
' Application.Exit, while Disposed sets proj.isCLOSING before exiting so that later FormClosing
' calls take the exit branch. The project-level handlers find controls by unique name through
' RunProj.GetObjFromUniqName and read and write their Props as strings such as "Да" and "Нет".
' Each of them returns at once while RunProj.isINITIALIZATED is True, and otherwise does its work
' between constructing a PropertysSobyt and calling Zavershit.
Partial Module CodeAlg
    ''' <summary>
    ''' When DaOrNet accepts this window's MainForm property, disposing it ends the whole
    ''' application. proj.isCLOSING is set first because Application.Exit raises FormClosing on
    ''' every open form, and the closing handlers let a non-main form close only when that flag is
    ''' set.
    ''' </summary>
    Public Sub Окно10Окно10_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Окно10.Disposed
        If DaOrNet(Окно10Окно10.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Окно10Окно10_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Окно10Окно10.FormClosing
        ' ForbidClose takes priority over everything else, so the close is cancelled and the
        ' window stays visible even when proj.isCLOSING is set.
        If DaOrNet(Окно10Окно10.Props.ForbidClose) Then
            e.Cancel = True
        Else
            ' MainForm is compared case-insensitively with trans("Да") through UCase rather than
            ' through DaOrNet, and Or evaluates both operands. A main form, or any form while
            ' proj.isCLOSING is set, is hidden and then Application.Exit is called, and the close
            ' is not cancelled.
            If UCase(Окно10Окно10.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Окно10Окно10.Hide()
                Application.Exit()
            Else
                ' A secondary window is not destroyed. Cancelling keeps the form object alive and
                ' Hide only removes it from view, so it can be shown again with its state intact.
                e.Cancel = True
                Окно10Окно10.Hide()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shares StatusTextChanged with Окно10Браузер10_Statustextchanged further down. Both handlers
    ''' are attached through Handles, so each status change runs this bookkeeping and the
    ''' project-level handler.
    ''' </summary>
    Public Sub Окно10Браузер10_StatusTextChangedNado(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Браузер10.StatusTextChanged
        ' Empty status text and text that is not a well-formed absolute URI leave lastLink
        ' unchanged, so it keeps the last real link. sender is late-bound and must expose
        ' StatusText and lastLink.
        If sender.StatusText <> "" Then
            If (Uri.IsWellFormedUriString(sender.StatusText, UriKind.Absolute)) Then
                sender.lastLink = sender.StatusText
            End If

        End If

    End Sub
    Public Sub Окно10Браузер10_NewWindowNado(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Окно10Браузер10.NewWindow
        ' The same CancelEventArgs is passed on, so any Cancel set by WebBrowser_NewWindowNado
        ' applies to this NewWindow event.
        WebBrowser_NewWindowNado(sender, e)
    End Sub
    Public Sub Окно10Текст10_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Окно10Текст10.KeyPress
        ' A True result from TextBoxAllow marks the key as handled, which stops the TextBox from
        ' inserting that character, and False lets it through.
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    ''' <summary>
    ''' This handler and the closing handlers for the later windows repeat the first window's logic
    ''' but have no Handles clause, so they run only where attached with AddHandler.
    ''' </summary>
    Public Sub Окно20Окно20_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(Окно20Окно20.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Matches Окно10Окно10_FormClosingNado step for step. Keeping every copy alike keeps all
    ''' windows closing by one rule.
    ''' </summary>
    Public Sub Окно20Окно20_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If DaOrNet(Окно20Окно20.Props.ForbidClose) Then
            e.Cancel = True
        Else
            If UCase(Окно20Окно20.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Окно20Окно20.Hide()
                Application.Exit()
            Else
                e.Cancel = True
                Окно20Окно20.Hide()
            End If
        End If
    End Sub

    Public Sub Окно30Окно30_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(Окно30Окно30.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Окно30Окно30_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If DaOrNet(Окно30Окно30.Props.ForbidClose) Then
            e.Cancel = True
        Else
            If UCase(Окно30Окно30.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Окно30Окно30.Hide()
                Application.Exit()
            Else
                e.Cancel = True
                Окно30Окно30.Hide()
            End If
        End If
    End Sub

    Public Sub Окно40Окно40_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(Окно40Окно40.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Public Sub Окно40Окно40_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If DaOrNet(Окно40Окно40.Props.ForbidClose) Then
            e.Cancel = True
        Else
            If UCase(Окно40Окно40.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Окно40Окно40.Hide()
                Application.Exit()
            Else
                e.Cancel = True
                Окно40Окно40.Hide()
            End If
        End If
    End Sub


    Public Sub _Полезные_объекты0_Полезные_объекты0_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub
    Public Sub _Полезные_объекты0_Полезные_объекты0_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.ForbidClose) Then
            e.Cancel = True
        Else
            If UCase(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                _Полезные_объекты0_Полезные_объекты0.Hide()
                Application.Exit()
            Else
                e.Cancel = True
                _Полезные_объекты0_Полезные_объекты0.Hide()
            End If
        End If
    End Sub

    Public Sub Окно10Браузер10_Statustextchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Браузер10.StatusTextChanged '(ВВЕДЕН в isINITIALIZATED=True)
        ' Like every project-level handler here, it does nothing while RunProj.isINITIALIZATED is
        ' True.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' The PropertysSobyt is built before any control property is touched, and Zavershit is the
        ' last call.
        Dim sobyt As New PropertysSobyt(Окно10Браузер10.MyObj, e, , "Статусная строка изменилась")
        ' Copies the browser's status text into the label Окно1.Надпись2 on every update,
        ' including the empty text that the earlier status handler skips.
        RunProj.GetObjFromUniqName("Окно1.Надпись2").Props.Text = RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Statustext
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10Браузер10_Cangoforwardchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Браузер10.CanGoForwardChanged '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Браузер10.MyObj, e, , "Вперед можно изменилось")
        ' Enabled on the forward tool item follows Cangoforward, compared without regard to case.
        ' "Да" enables it, "Нет" disables it, and any other value leaves it unchanged.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Cangoforward) = UCase("Да")) Then
            RunProj.GetObjFromUniqName("Окно1.ИнструментВперед").Props.Enabled = "Да"
        ElseIf returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Cangoforward) = UCase("Нет")) Then
            RunProj.GetObjFromUniqName("Окно1.ИнструментВперед").Props.Enabled = "Нет"
        End If

        sobyt.Zavershit()
    End Sub
    Public Sub Окно10Браузер10_Cangobackchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Браузер10.CanGoBackChanged '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Браузер10.MyObj, e, , "Назад можно изменилось")
        ' Same rule for the back tool item, driven by Cangoback.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Cangoback) = UCase("Да")) Then
            RunProj.GetObjFromUniqName("Окно1.ИнструментНазад").Props.Enabled = "Да"
        ElseIf returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Cangoback) = UCase("Нет")) Then
            RunProj.GetObjFromUniqName("Окно1.ИнструментНазад").Props.Enabled = "Нет"
        End If

        sobyt.Zavershit()
    End Sub
    Public Sub Окно10Текст10_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Окно10Текст10.KeyDown '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Текст10.MyObj, e, , "Нажатие вниз кнопки")
        ' The pressed key is read from the event parameters under MyZnak & "НАЖАТАЯ КЛАВИША". When
        ' it equals "enter" ignoring case, the navigation click handler is called directly with
        ' Nothing for e, so Enter in the text box navigates the same way Кнопка1 does.
        If returnBoolean(UCase(sobyt.ParamyUp(MyZnak & "НАЖАТАЯ КЛАВИША")) = UCase("enter")) Then Окно10Кнопка10_Click(Окно10Кнопка10, Nothing)
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10Кнопка10_Created(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Кнопка10.Created '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Кнопка10.MyObj, e, , "Создание")
        Окно10Кнопка10_Click(Окно10Кнопка10, Nothing)
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10Кнопка10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Кнопка10.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Кнопка10.MyObj, e, , "Клик")
        ' Navigation works by assigning the text box content to the browser's Url property, and
        ' the text is not checked here.
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10ИнструментНазад0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10ИнструментНазад0.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10ИнструментНазад0.MyObj, e, , "Клик")
        ' The Enabled state of this item and of the forward item is set by the Cangoback and
        ' Cangoforward handlers above.
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Goback()
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10ИнструментВперед0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10ИнструментВперед0.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10ИнструментВперед0.MyObj, e, , "Клик")
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Goforward()
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10ИнструментОбновить0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10ИнструментОбновить0.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10ИнструментОбновить0.MyObj, e, , "Клик")
        ' Refreshpage is called with the single string argument shown.
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Refreshpage("полностью")
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10ИнструментДомой0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10ИнструментДомой0.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10ИнструментДомой0.MyObj, e, , "Клик")
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Gohome()
        sobyt.Zavershit()
    End Sub

    Public Sub Окно10Кнопка20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Кнопка20.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Кнопка20.MyObj, e, , "Клик")
        ' This button and the two after it assign a fixed absolute address to Url and do not read
        ' the text box.
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://yandex.ru"
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10Кнопка30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Кнопка30.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Кнопка30.MyObj, e, , "Клик")
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://google.ru"
        sobyt.Zavershit()
    End Sub
    Public Sub Окно10Кнопка40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Кнопка40.Click '(ВВЕДЕН в isINITIALIZATED=True)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Кнопка40.MyObj, e, , "Клик")
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://mail.ru"
        sobyt.Zavershit()
    End Sub

End Module
