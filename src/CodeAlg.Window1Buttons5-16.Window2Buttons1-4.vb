Option Strict Off
Option Explicit On

Imports System.Math

Partial Module CodeAlg

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка50_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка50.Click
        ' While RunProj.isINITIALIZATED is True the handler does nothing. It exits before PropSob
        ' exists, so this path needs no Zavershit call.
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        ' PropSob is built from the field's MyObj, not from sender, so the field must still hold
        ' the clicked button when the click arrives. Nothing is passed as the third argument.
        Dim PropSob = New PropertysSobyt(Окно10Кнопка50.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://rambler.ru"
        ' Zavershit runs only on normal completion. With no Try/Finally, an exception from the
        ' lookup or the assignment above skips it. Any new step belongs between the constructor
        ' and this call.
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка60_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка60.Click
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        ' The unique name has the form "Window.Object". For a window itself, the object part
        ' repeats the window name, as in "Окно2.Окно2".
        Dim PropSob = New PropertysSobyt(Окно10Кнопка60.MyObj, e, Nothing, "Клик")
        '---------------Объект: Окно2, Свойство: Открыть--------------
        RunProj.GetObjFromUniqName("Окно2.Окно2").Props.Show()
        ' Option Strict Off makes Props.Show and Props.Url late bound, so a misspelt member or an
        ' object without it fails only at run time, on the click.
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка70_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка70.Click
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка70.MyObj, e, Nothing, "Клик")
        '---------------Объект: Окно3, Свойство: Открыть--------------
        RunProj.GetObjFromUniqName("Окно3.Окно3").Props.Show()
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка80_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка80.Click
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка80.MyObj, e, Nothing, "Клик")
        '---------------Объект: Окно4, Свойство: Открыть--------------
        RunProj.GetObjFromUniqName("Окно4.Окно4").Props.Show()
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка90_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка90.Click
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка90.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("_Окно события.Браузер1").Props.Url = "http://www.nigma.ru/"
        ' "_Окно события.Браузер1" is looked up separately from "Окно1.Браузер1", which other
        ' buttons use. Changing the target name here leaves that browser untouched.
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка100_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка100.Click
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка100.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("_Окно события.Браузер1").Props.Url = "http://ru.yahoo.com/"
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка110_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка110.Click
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка110.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("_Окно события.Браузер1").Props.Url = "http://www.metabot.ru/"
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка120_Click(sender As System.Object, e As System.EventArgs) Handles Окно10Кнопка120.Click
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка120.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("_Окно события.Браузер1").Props.Url = "http://www.aport.ru/"
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка130_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка130.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("_Окно события.Браузер1").Props.Url = "http://author-site.example"
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка140_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка140.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "https://www.freedrweb.com/download+cureit+free/"
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка150_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка150.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.ffrees.ru/randomizer/"
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно10Кнопка160_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно10Кнопка160.MyObj, e, Nothing, "Клик")
        '---------------Объект: Браузер, Свойство: Адрес--------------
        RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://author-site.example/gb"
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно20Кнопка10_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно20Кнопка10.MyObj, e, Nothing, "Клик")
        '---------------Сравнение--------------
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка1").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка1").Props.Tag)) Then
            '---------------Объект: Браузер, Свойство: Адрес--------------
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://s2h.ru/"
        End If

        ' Zavershit runs whether or not the Url branch above was taken, so every click that passes
        ' the check ends the event.
        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно20Кнопка20_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно20Кнопка20.MyObj, e, Nothing, "Клик")
        '---------------Сравнение--------------
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка2").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка2").Props.Tag)) Then
            '---------------Объект: Браузер, Свойство: Адрес--------------
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://vkontakte.ru"
        End If

        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно20Кнопка30_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно20Кнопка30.MyObj, e, Nothing, "Клик")
        '---------------Сравнение--------------
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка3").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка3").Props.Tag)) Then
            '---------------Объект: Браузер, Свойство: Адрес--------------
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.facebook.com/"
        End If

        PropSob.Zavershit()
    End Sub

    '--------------------Блок кода:  Обработчик события----------------------
    '-------------Объект: KnopkaImage, Событие: Клик----------------------
    Public Sub Окно20Кнопка40_Click(sender As System.Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub 'проверка
        Dim PropSob = New PropertysSobyt(Окно20Кнопка40.MyObj, e, Nothing, "Клик")
        '---------------Сравнение--------------
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка4").Props.Tag) = UCase(RunProj.GetObjFromUniqName("Окно2.Кнопка4").Props.Tag)) Then
            '---------------Объект: Браузер, Свойство: Адрес--------------
            RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.odnoklassniki.ru/"
        End If

        PropSob.Zavershit()
    End Sub

End Module
