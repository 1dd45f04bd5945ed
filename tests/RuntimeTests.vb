Option Strict Off
Option Explicit On

Public Class RuntimeTests
    Public Sub New()
        Programma.Zapustit()
    End Sub

    <Fact>
    Public Sub OknoSobytiya_IsTheWindowOfTheCurrentEvent_AlsoAfterANestedEventEnds()
        ' Creating a PropertysSobyt makes its object's window, here Окно4, the "_Окно события". A
        ' nested one for an Окно1 button switches it to Окно1, and Zavershit of the inner one goes
        ' back to Окно4, so they must end innermost first.
        Dim vneshnee As New PropertysSobyt(Окно40Кнопка10.MyObj, Nothing, , "Клик")
        Assert.Same(Окно40Кнопка10.MyObj, RunProj.GetObjFromUniqName("_Окно события.Кнопка1"))
        Dim vlozhennoe As New PropertysSobyt(Окно10Кнопка90.MyObj, Nothing, , "Клик")
        Assert.Same(Окно10Кнопка10.MyObj, RunProj.GetObjFromUniqName("_Окно события.Кнопка1"))
        vlozhennoe.Zavershit()
        Assert.Same(Окно40Кнопка10.MyObj, RunProj.GetObjFromUniqName("_Окно события.Кнопка1"))
        vneshnee.Zavershit()
    End Sub

    <Fact>
    Public Sub DaOrNet_IsTrueOnlyForDaInAnyCase()
        Assert.True(DaOrNet("Да"))
        Assert.True(DaOrNet("да"))
        Assert.False(DaOrNet("Нет"))
        Assert.False(DaOrNet(""))
    End Sub

    <Fact>
    Public Sub ParamyUp_GivesTheKeyByItsName()
        Dim sobytie As New PropertysSobyt(Окно10Текст10.MyObj, New KeyEventArgs(Keys.Enter), , "Нажатие вниз кнопки")
        ' The parameter's name starts with MyZnak, and for a KeyEventArgs it yields the key's
        ' name, "Enter".
        Assert.Equal("Enter", sobytie.ParamyUp(MyZnak & "НАЖАТАЯ КЛАВИША"))
        sobytie.Zavershit()
    End Sub

    <Fact>
    Public Sub TextBoxAllow_KeepsOutEnterOnlyInASingleLineBox()
        Assert.True(TextBoxAllow(Окно10Текст10, New KeyPressEventArgs(ControlChars.Cr)))
        Assert.False(TextBoxAllow(Окно10Текст10, New KeyPressEventArgs("a"c)))
        ' A multi-line box lets Enter through.
        Assert.False(TextBoxAllow(New TextBox With {.Multiline = True}, New KeyPressEventArgs(ControlChars.Cr)))
    End Sub

    ''' <summary>Mono's browser has no engine: this one records what the runtime asks of it.</summary>
    Private Class ZapisyvayushiyBrauzer
        Inherits runW
        ''' <summary>
        ''' These members use Shadows, not Overrides, and the test expects Props' calls to reach
        ''' them on the object's actual type.
        ''' </summary>
        Public Obnovlenie As WebBrowserRefreshOption?
        Public Nazad As Boolean

        Public Shadows Sub Refresh(vid As WebBrowserRefreshOption)
            Obnovlenie = vid
        End Sub

        Public Shadows ReadOnly Property CanGoBack As Boolean
            Get
                Return Nazad
            End Get
        End Property
    End Class

    <Fact>
    Public Sub Browser_RefreshpageKindAndCangoback()
        Dim brauzer As New ZapisyvayushiyBrauzer()
        ' Refresh kinds are given as words: "Полностью" maps to Completely and "обычно" to Normal.
        ' Cangoback answers "Да" or "Нет" from CanGoBack.
        brauzer.MyObj.Props.Refreshpage("Полностью")
        Assert.Equal(WebBrowserRefreshOption.Completely, brauzer.Obnovlenie)
        brauzer.MyObj.Props.Refreshpage("обычно")
        Assert.Equal(WebBrowserRefreshOption.Normal, brauzer.Obnovlenie)
        Assert.Equal("Нет", brauzer.MyObj.Props.Cangoback)
        brauzer.Nazad = True
        Assert.Equal("Да", brauzer.MyObj.Props.Cangoback)
    End Sub

    <Fact>
    Public Sub FormClosing_ReenteredIsDropped()
        Dim okno As New runF()
        Dim raz = 0
        ' The handler raises FormClosing again from inside itself. The nested call must be
        ' dropped, so raz counts 1 per outer call, and the second outer call shows the guard is
        ' cleared afterwards.
        AddHandler okno.FormClosing, Sub(s, e)
                                         raz += 1
                                         Vyzvat(okno, "OnFormClosing", e)
                                     End Sub
        Vyzvat(okno, "OnFormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
        Assert.Equal(1, raz)
        Vyzvat(okno, "OnFormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
        Assert.Equal(2, raz)
    End Sub
End Class
