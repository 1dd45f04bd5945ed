Option Strict Off
Option Explicit On

''' <summary>
''' The view: each window's title and size, each control's caption, place and size.
''' </summary>
Public Module Vid
    ''' <summary>
    ''' Runs once from Zapusk.Podgotovit, after registration and before Podklyuchit, while
    ''' RunProj.isINITIALIZATED is True, so the Text changes made here set off no handler logic.
    ''' Windows go through Okno and controls through Mesto, all in parent-client pixels.
    ''' </summary>
    Public Sub Primenit()
        ' Окно1 alone gets "Да" for MainForm. Its 1000×680 client area fits the layout below: the
        ' browser ends at x 180+815 = 995 and the status line at y 655+20 = 675, which leaves a
        ' 5-pixel margin.
        Okno(Окно10Окно10, "Браузер", 1000, 680, "Да")
        Окно10ИнструментНазад0.Text = "Назад"
        Окно10ИнструментВперед0.Text = "Вперед"
        Окно10ИнструментОбновить0.Text = "Обновить"
        Окно10ИнструментДомой0.Text = "Домой"
        Mesto(Окно10Надпись10, "Адрес:", 5, 33, 50, 20)
        ' Start_ShowsOkno1AndGoesToTheStartAddress expects Окно1, once shown, to be at exactly
        ' this starting text.
        Mesto(Окно10Текст10, "http://yandex.ru", 60, 30, 820, 22)
        ' x 885 = 60+820+5, so its right edge at 995 lines up with the browser's.
        Mesto(Окно10Кнопка10, "Перейти", 885, 29, 110, 24)
        ' The side column has x 5, width 170 and one 26-pixel button every 30 pixels from y 60. A
        ' site button's caption must stay part of its address, because
        ' KazhdayaKnopkaVedyotNaSvoySayt checks that the Url contains it.
        Mesto(Окно10Кнопка20, "yandex.ru", 5, 60, 170, 26)
        Mesto(Окно10Кнопка30, "google.ru", 5, 90, 170, 26)
        Mesto(Окно10Кнопка40, "mail.ru", 5, 120, 170, 26)
        Mesto(Окно10Кнопка50, "rambler.ru", 5, 150, 170, 26)
        ' These three captions repeat the titles of Окно2, Окно3 and Окно4, the windows their
        ' clicks show.
        Mesto(Окно10Кнопка60, "Социальные сети", 5, 180, 170, 26)
        Mesto(Окно10Кнопка70, "Сервисы публикации", 5, 210, 170, 26)
        Mesto(Окно10Кнопка80, "Доски объявлений", 5, 240, 170, 26)
        Mesto(Окно10Кнопка90, "nigma.ru", 5, 270, 170, 26)
        Mesto(Окно10Кнопка100, "ru.yahoo.com", 5, 300, 170, 26)
        Mesto(Окно10Кнопка110, "metabot.ru", 5, 330, 170, 26)
        Mesto(Окно10Кнопка120, "aport.ru", 5, 360, 170, 26)
        Mesto(Окно10Кнопка130, "author-site.example", 5, 390, 170, 26)
        Mesto(Окно10Кнопка140, "freedrweb.com", 5, 420, 170, 26)
        Mesto(Окно10Кнопка150, "ffrees.ru", 5, 450, 170, 26)
        Mesto(Окно10Кнопка160, "author-site.example/gb", 5, 480, 170, 26)
        Окно10Браузер10.SetBounds(180, 60, 815, 590)
        Mesto(Окно10Надпись20, "", 180, 655, 815, 20)
        ' Three columns sit at x 10, 190 and 370 (170 wide plus a 10 gap), with rows from y 10 in
        ' steps of 30, so 550 = 370+170+10. The third column has nine buttons, 29 in all, the
        ' count Okno2Buttons asserts.
        Okno(Окно20Окно20, "Социальные сети", 550, 310, "Нет")
        Mesto(Окно20Кнопка10, "s2h.ru", 10, 10, 170, 26)
        Mesto(Окно20Кнопка20, "vkontakte.ru", 10, 40, 170, 26)
        Mesto(Окно20Кнопка30, "facebook.com", 10, 70, 170, 26)
        Mesto(Окно20Кнопка40, "odnoklassniki.ru", 10, 100, 170, 26)
        Mesto(Окно20Кнопка50, "mirtesen.ru", 10, 130, 170, 26)
        Mesto(Окно20Кнопка60, "my.mail.ru", 10, 160, 170, 26)
        Mesto(Окно20Кнопка70, "privet.ru", 10, 190, 170, 26)
        Mesto(Окно20Кнопка80, "vkrugudruzei.ru", 10, 220, 170, 26)
        Mesto(Окно20Кнопка90, "liveinternet.ru", 10, 250, 170, 26)
        Mesto(Окно20Кнопка100, "livejournal.ru", 10, 280, 170, 26)
        Mesto(Окно20Кнопка110, "moikrug.ru", 190, 10, 170, 26)
        Mesto(Окно20Кнопка120, "videoklass.ru", 190, 40, 170, 26)
        Mesto(Окно20Кнопка130, "twitter.com", 190, 70, 170, 26)
        Mesto(Окно20Кнопка140, "tweets.ru", 190, 100, 170, 26)
        Mesto(Окно20Кнопка150, "planeta.rambler.ru", 190, 130, 170, 26)
        Mesto(Окно20Кнопка160, "myspace.com", 190, 160, 170, 26)
        Mesto(Окно20Кнопка170, "ruspace.ru", 190, 190, 170, 26)
        Mesto(Окно20Кнопка180, "professionali.ru", 190, 220, 170, 26)
        Mesto(Окно20Кнопка190, "gidepark.ru", 190, 250, 170, 26)
        Mesto(Окно20Кнопка200, "cw.ru", 190, 280, 170, 26)
        Mesto(Окно20Кнопка210, "seteviki.biz", 370, 10, 170, 26)
        Mesto(Окно20Кнопка220, "inmlm.ru", 370, 40, 170, 26)
        Mesto(Окно20Кнопка230, "bookmate.com", 370, 70, 170, 26)
        Mesto(Окно20Кнопка240, "bookriver.ru", 370, 100, 170, 26)
        Mesto(Окно20Кнопка250, "free-lance.ru", 370, 130, 170, 26)
        Mesto(Окно20Кнопка260, "polonsil.ru", 370, 160, 170, 26)
        Mesto(Окно20Кнопка270, "rb.ru", 370, 190, 170, 26)
        Mesto(Окно20Кнопка280, "dnevnik.ru", 370, 220, 170, 26)
        Mesto(Окно20Кнопка290, "webnovosti.com", 370, 250, 170, 26)
        ' One column 200 wide at x 10 gives the width 220, and the ninth button ends at 250+26 =
        ' 276, inside the height 280.
        Okno(Окно30Окно30, "Сервисы публикации", 220, 280, "Нет")
        Mesto(Окно30Кнопка10, "s2h.ru", 10, 10, 200, 26)
        Mesto(Окно30Кнопка20, "sendez.ru", 10, 40, 200, 26)
        Mesto(Окно30Кнопка30, "bposter.net", 10, 70, 200, 26)
        Mesto(Окно30Кнопка40, "postquickly.com", 10, 100, 200, 26)
        Mesto(Окно30Кнопка50, "ru.socialposter.com", 10, 130, 200, 26)
        Mesto(Окно30Кнопка60, "ru.sociallist.net", 10, 160, 200, 26)
        Mesto(Окно30Кнопка70, "socialmarker.com", 10, 190, 200, 26)
        Mesto(Окно30Кнопка80, "sociallist.net", 10, 220, 200, 26)
        Mesto(Окно30Кнопка90, "socialposter.com", 10, 250, 200, 26)
        Okno(Окно40Окно40, "Доски объявлений", 240, 280, "Нет")
        Mesto(Окно40Кнопка10, "guestbook.example", 10, 10, 220, 26)
        Mesto(Окно40Рекламная0, "s2h.ru", 10, 40, 220, 26)
        Mesto(Окно40Кнопка20, "mosgazeta.ru", 10, 70, 220, 26)
        Mesto(Окно40Кнопка30, "board-portal.example", 10, 100, 220, 26)
        Mesto(Окно40Кнопка40, "uzst.biz", 10, 130, 220, 26)
        Mesto(Окно40Кнопка50, "uka.ru", 10, 160, 220, 26)
        Mesto(Окно40Кнопка60, "stalkond.ru", 10, 190, 220, 26)
        Mesto(Окно40Кнопка70, "vidog.ru", 10, 220, 220, 26)
        Mesto(Окно40Кнопка80, "Кнопка8", 10, 250, 220, 26)
        Okno(_Полезные_объекты0_Полезные_объекты0, "_Полезные объекты", 200, 100, "Нет")
    End Sub

    Private Sub Okno(okno As runF, zagolovok As String, shirina As Integer, vysota As Integer, glavnoe As String)
        okno.Text = zagolovok
        okno.ClientSize = New Size(shirina, vysota)
        okno.Props.MainForm = glavnoe
        ' Every window starts with closing allowed, and
        ' ClosingACatalogueWindowHidesIt_UnlessForbidden sets "Да" just for one Close.
        okno.Props.ForbidClose = "Нет"
    End Sub

    Private Sub Mesto(obekt As Control, tekst As String, x As Integer, y As Integer, shirina As Integer, vysota As Integer)
        obekt.Text = tekst
        obekt.SetBounds(x, y, shirina, vysota)
    End Sub
End Module
