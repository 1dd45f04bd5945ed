' Seven click handlers each point one shared browser object in Окно1 at a fixed site address. Each
' handler follows the same sequence: return at once while RunProj.isINITIALIZATED is set, open a
' PropertysSobyt record for the click, and test a condition built from a button's Tag. If the test
' passes, it assigns Props.Url, then closes the record with Zavershit. All seven write the same
' Url property, so the most recent click decides the page. Option Strict Off lets the late-bound
' Props.Tag and Props.Url calls compile.
Option Strict Off
Option Explicit On

Partial Module CodeAlg
	
	''' <summary>
	''' The handler name carries a trailing zero that the looked-up unique name drops, so
	''' Окно20Кнопка50 reads "Окно2.Кнопка5".
	''' </summary>
	Public Sub Окно20Кнопка50_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This guard returns before any PropertysSobyt is created, so no Zavershit call is owed on
        ' this path.
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
		'начало
		Dim SBT As New PropertysSobyt(Окно20Кнопка50.MyObj, e, Nothing, "Клик")
		
		'действие
		
		If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка5").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка5").Props.Tag)) Then 'проверяем условие
			
			' The browser is looked up by its unique name on every click rather than held in a
			' field.
			peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://mirtesen.ru" 'присвоение свойству Окно1.Браузер1.Url значения   "http://mirtesen.ru"
			
		End If
		
		' The If has no early exit, so every path past the guard reaches this call and pairs it
		' with the constructor above.
		SBT.Zavershit()
	End Sub
	Public Sub Окно20Кнопка60_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
		'начало
		Dim SBT As New PropertysSobyt(Окно20Кнопка60.MyObj, e, Nothing, "Клик")
		
		'действие
		
		If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка6").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка6").Props.Tag)) Then 'проверяем условие
			
			peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://my.mail.ru/" 'присвоение свойству Окно1.Браузер1.Url значения   "http://my.mail.ru/"
			
		End If
		
		SBT.Zavershit()
	End Sub
	Public Sub Окно20Кнопка70_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
		'начало
		Dim SBT As New PropertysSobyt(Окно20Кнопка70.MyObj, e, Nothing, "Клик")
		
		'действие
		
		If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка7").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка7").Props.Tag)) Then 'проверяем условие
			
			peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://privet.ru/" 'присвоение свойству Окно1.Браузер1.Url значения   "http://privet.ru/"
			
		End If
		
		SBT.Zavershit()
	End Sub
	Public Sub Окно20Кнопка80_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
		'начало
		Dim SBT As New PropertysSobyt(Окно20Кнопка80.MyObj, e, Nothing, "Клик")
		
		'действие
		
		If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка8").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка8").Props.Tag)) Then 'проверяем условие
			
			' Окно1.Браузер1 is the same target as in the other handlers, so this assignment
			' replaces whatever address an earlier click set.
			peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://vkrugudruzei.ru/" 'присвоение свойству Окно1.Браузер1.Url значения   "http://vkrugudruzei.ru/"
			
		End If
		
		SBT.Zavershit()
	End Sub
	Public Sub Окно20Кнопка90_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
		'начало
		Dim SBT As New PropertysSobyt(Окно20Кнопка90.MyObj, e, Nothing, "Клик")
		
		'действие
		
		If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка9").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка9").Props.Tag)) Then 'проверяем условие
			
			peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.liveinternet.ru/" 'присвоение свойству Окно1.Браузер1.Url значения   "http://www.liveinternet.ru/"
			
		End If
		
		SBT.Zavershit()
	End Sub
	''' <summary>
	''' Окно20Кнопка100 maps to "Окно2.Кнопка10", because only the final zero is dropped, not "00".
	''' </summary>
	Public Sub Окно20Кнопка100_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
		'начало
		Dim SBT As New PropertysSobyt(Окно20Кнопка100.MyObj, e, Nothing, "Клик")
		
		'действие
		
		If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка10").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка10").Props.Tag)) Then 'проверяем условие
			
			peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.livejournal.ru/" 'присвоение свойству Окно1.Браузер1.Url значения   "http://www.livejournal.ru/"
			
		End If
		
		SBT.Zavershit()
	End Sub
	Public Sub Окно20Кнопка110_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
		'начало
		Dim SBT As New PropertysSobyt(Окно20Кнопка110.MyObj, e, Nothing, "Клик")
		
		'действие
		
		If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка11").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно2.Кнопка11").Props.Tag)) Then 'проверяем условие
			
			peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://moikrug.ru/" 'присвоение свойству Окно1.Браузер1.Url значения   "http://moikrug.ru/"
			
		End If
		
		' Zavershit is the last step, after the Url assignment, so the record closes only once the
		' navigation target is set.
		SBT.Zavershit()
	End Sub
End Module
