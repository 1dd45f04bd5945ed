Option Strict Off
Option Explicit On

''' <summary>
''' Each job of the program, triggered the way a user does it. The toolbar reaching the page
''' engine is not here: Mono's browser has no engine to reach.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before each one. The program starts
    ''' only once, and the Url is reset because several tests compare it with "about:blank".
    ''' </summary>
    Public Sub New()
        Programma.Zapustit()
        Brauzer.Props.Url = "about:blank"
    End Sub

    ''' <summary>Clicks each button; the browser must go to the site it is captioned with.</summary>
    Private Sub KazhdayaKnopkaVedyotNaSvoySayt(ParamArray knopki As runB())
        ' The Url is cleared before each click so that a Url left by an earlier button can't
        ' satisfy the check. Contains passes when the caption appears anywhere in the address.
        For Each knopka In knopki
            Brauzer.Props.Url = "about:blank"
            knopka.PerformClick()
            Assert.Contains(knopka.Text, Brauzer.Props.Url)
        Next
    End Sub

    <Fact>
    Public Sub Start_ShowsOkno1AndGoesToTheStartAddress()
        Assert.True(Окно10Окно10.Visible)
        Assert.NotEqual("", TekstPriStarte)
        ' Showing Окно1 takes the browser to whatever the address box held at the start.
        Assert.Equal(TekstPriStarte, AdresPriStarte)
        ' UniqObj.Dlya must give the very record stored at registration, found here by the name
        ' Zaregistrirovat builds from _Полезные_объекты0_Экран0.
        Assert.Same(UniqObj.Dlya(_Полезные_объекты0_Экран0), RunProj.GetObjFromUniqName("_Полезные объекты._Экран"))
    End Sub

    <Fact>
    Public Sub TypedAddress_GoesByButtonAndByEnter()
        Окно10Текст10.Text = "http://example.org/a"
        Окно10Кнопка10.PerformClick()
        Assert.Equal("http://example.org/a", Brauzer.Props.Url)
        Окно10Текст10.Text = "http://example.org/b"
        ' Enter in the address box navigates the same way the button does, while another key, as
        ' in the next step, leaves the Url at the b address.
        Vyzvat(Окно10Текст10, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("http://example.org/b", Brauzer.Props.Url)
        Окно10Текст10.Text = "http://example.org/c"
        Vyzvat(Окно10Текст10, "OnKeyDown", New KeyEventArgs(Keys.A))
        Assert.Equal("http://example.org/b", Brauzer.Props.Url)
    End Sub

    <Fact>
    Public Sub BackAndForwardFollowTheBrowser()
        Окно10ИнструментНазад0.Enabled = True
        Окно10ИнструментВперед0.Enabled = True
        ' Raising only the back event must set Назад from the browser, which has no history here,
        ' and must leave Вперед untouched.
        Vyzvat(Окно10Браузер10, "OnCanGoBackChanged", EventArgs.Empty)
        Assert.False(Окно10ИнструментНазад0.Enabled)
        Assert.True(Окно10ИнструментВперед0.Enabled)
        Vyzvat(Окно10Браузер10, "OnCanGoForwardChanged", EventArgs.Empty)
        Assert.False(Окно10ИнструментВперед0.Enabled)
    End Sub

    <Fact>
    Public Sub StatusLineShowsTheStatusAndKeepsAWellFormedLink()
        ' The browser's private status field is set by reflection because StatusText has no
        ' setter, and OnStatusTextChanged then reads it.
        Dim status = GetType(WebBrowserBase).GetField("status", BindingFlags.NonPublic Or BindingFlags.Instance)
        status.SetValue(Окно10Браузер10, "http://example.org/link")
        Vyzvat(Окно10Браузер10, "OnStatusTextChanged", EventArgs.Empty)
        Assert.Equal("http://example.org/link", Окно10Надпись20.Text)
        Assert.Equal("http://example.org/link", Окно10Браузер10.lastLink)
        ' Text that is not a well-formed link still reaches the status line, but lastLink keeps
        ' the last link.
        status.SetValue(Окно10Браузер10, "Готово, страница загружена")
        Vyzvat(Окно10Браузер10, "OnStatusTextChanged", EventArgs.Empty)
        Assert.Equal("Готово, страница загружена", Окно10Надпись20.Text)
        Assert.Equal("http://example.org/link", Окно10Браузер10.lastLink)
        status.SetValue(Окно10Браузер10, "Done")
        Vyzvat(Окно10Браузер10, "OnStatusTextChanged", EventArgs.Empty)
        Assert.Equal("http://example.org/link", Окно10Браузер10.lastLink)
    End Sub

    <Fact>
    Public Sub NewWindowOpensTheLastLinkInBrowser1()
        Окно10Браузер10.lastLink = ""
        Dim e As New CancelEventArgs()
        ' With no lastLink the new window is not cancelled and the Url stays blank. The same args,
        ' still uncancelled, are then reused.
        Vyzvat(Окно10Браузер10, "OnNewWindow", e)
        Assert.False(e.Cancel)
        Assert.Equal("about:blank", Brauzer.Props.Url)
        Окно10Браузер10.lastLink = "http://example.org/new"
        Vyzvat(Окно10Браузер10, "OnNewWindow", e)
        Assert.True(e.Cancel)
        Assert.Equal("http://example.org/new", Brauzer.Props.Url)
    End Sub

    <Fact>
    Public Sub Okno1SiteButtons()
        ' Кнопка60 to Кнопка80 are left out because they show windows.
        KazhdayaKnopkaVedyotNaSvoySayt(Окно10Кнопка20, Окно10Кнопка30, Окно10Кнопка40, Окно10Кнопка50,
            Окно10Кнопка90, Окно10Кнопка100, Окно10Кнопка110, Окно10Кнопка120, Окно10Кнопка130,
            Окно10Кнопка140, Окно10Кнопка150, Окно10Кнопка160)
    End Sub

    <Fact>
    Public Sub ButtonsOpenTheCatalogueWindows()
        Окно20Окно20.Hide()
        Окно30Окно30.Hide()
        Окно40Окно40.Hide()
        Окно10Кнопка60.PerformClick()
        Окно10Кнопка70.PerformClick()
        Окно10Кнопка80.PerformClick()
        Assert.True(Окно20Окно20.Visible)
        Assert.True(Окно30Окно30.Visible)
        Assert.True(Окно40Окно40.Visible)
    End Sub

    <Fact>
    Public Sub Okno2Buttons()
        Окно10Кнопка60.PerformClick()
        ' Every runB on Окно2 is checked, and the count guards against a control being added or
        ' lost.
        KazhdayaKnopkaVedyotNaSvoySayt(Окно20Окно20.Controls.OfType(Of runB)().ToArray())
        Assert.Equal(29, Окно20Окно20.Controls.Count)
    End Sub

    <Fact>
    Public Sub Okno3Buttons()
        Окно10Кнопка70.PerformClick()
        KazhdayaKnopkaVedyotNaSvoySayt(Окно30Окно30.Controls.OfType(Of runB)().ToArray())
        Assert.Equal(9, Окно30Окно30.Controls.Count)
    End Sub

    <Fact>
    Public Sub Okno4Buttons_FirstAndAdvertOnlyWhileTheTagsMatch()
        Окно10Кнопка80.PerformClick()
        KazhdayaKnopkaVedyotNaSvoySayt(Окно40Кнопка10, Окно40Рекламная0, Окно40Кнопка20, Окно40Кнопка30,
            Окно40Кнопка40, Окно40Кнопка50, Окно40Кнопка60, Окно40Кнопка70)
        ' Кнопка10 and Рекламная navigate while the two tags are both Nothing or equal ignoring
        ' case, and they do nothing once the tags differ. Finally puts both tags back to Nothing
        ' for later tests.
        Try
            Окно40Кнопка10.Tag = "метка"
            Окно10Браузер10.Tag = "МЕТКА"
            KazhdayaKnopkaVedyotNaSvoySayt(Окно40Кнопка10, Окно40Рекламная0)
            Окно10Браузер10.Tag = "другая"
            Brauzer.Props.Url = "about:blank"
            Окно40Кнопка10.PerformClick()
            Окно40Рекламная0.PerformClick()
            Assert.Equal("about:blank", Brauzer.Props.Url)
        Finally
            Окно40Кнопка10.Tag = Nothing
            Окно10Браузер10.Tag = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ClosingACatalogueWindowHidesIt_UnlessForbidden()
        ' Each catalogue window is paired with the Окно1 button that shows it.
        For Each para In {(Окно20Окно20, Окно10Кнопка60), (Окно30Окно30, Окно10Кнопка70), (Окно40Окно40, Окно10Кнопка80)}
            Dim okno = para.Item1
            para.Item2.PerformClick()
            okno.Close()
            Assert.False(okno.Visible)
            Assert.False(okno.IsDisposed)
            para.Item2.PerformClick()
            Assert.True(okno.Visible)
            ' ForbidClose is put back to "Нет" before the assert, so a failing assert can't leave
            ' the window forbidden to close.
            okno.Props.ForbidClose = "Да"
            okno.Close()
            okno.Props.ForbidClose = "Нет"
            Assert.True(okno.Visible)
        Next
    End Sub

    <Fact>
    Public Sub ClicksWhileInitializingChangeNothing()
        ' A site button, an AddHandler-attached button and a window button must all stay quiet
        ' while the flag is set. Finally clears the flag so that other tests' clicks act.
        RunProj.isINITIALIZATED = True
        Try
            Окно10Кнопка20.PerformClick()
            Окно10Кнопка130.PerformClick()
            Окно10Кнопка60.PerformClick()
            Assert.Equal("about:blank", Brauzer.Props.Url)
        Finally
            RunProj.isINITIALIZATED = False
        End Try
    End Sub
End Class
