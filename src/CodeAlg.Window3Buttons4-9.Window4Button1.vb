' Handles Click events for Окно3.Кнопка4 to Окно3.Кнопка9 and Окно4.Кнопка1, and each one can
' point the shared Окно1.Браузер1 browser object at a fixed address. Every handler runs the same
' steps in the same order. It first returns at once while RunProj.isINITIALIZATED is True. It then
' opens a PropertysSobyt record for the click, applies its conditional navigation and calls
' Zavershit. Controls are found by unique "Окно.Кнопка" strings through
' RunProj.GetObjFromUniqName, so those strings must match the names RunProj holds.
#Region "Imports"

Imports System
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing
Imports System.threading
Imports System.Math
Imports Microsoft.VisualBasic.ControlChars
Imports System.Data.OleDb
Imports System.Data.SqlClient

#End Region

Partial Module CodeAlg
    ''' <summary>
    ''' The initialization check returns before any PropertysSobyt exists, so in that case there is
    ''' nothing to finish with Zavershit.
    ''' </summary>
    Public Sub Окно30Кнопка40_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (peremens.RunProj.isINITIALIZATED = True) Then
            Exit Sub
        End If
        Dim PropSob As PropertysSobyt
        ' The record carries the clicked control's MyObj, the event arguments and the event name
        ' "Клик".
        PropSob = New PropertysSobyt(Окно30Кнопка40.MyObj, e, Nothing, "Клик")
        If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка4").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка4").Props.Tag)) Then
            ' The navigation is done by setting Props.Url on the browser object, not by calling a
            ' navigate method on a control.
            peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.postquickly.com/"
        End If
        ' Zavershit closes the record built above, and every handler makes this its last step.
        PropSob.Zavershit()
    End Sub
    ''' <summary>
    ''' This follows the same pattern as the Кнопка4 handler, with Кнопка5 and its own address.
    ''' </summary>
    Public Sub Окно30Кнопка50_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (peremens.RunProj.isINITIALIZATED = True) Then
            Exit Sub
        End If
        Dim PropSob As PropertysSobyt
        PropSob = New PropertysSobyt(Окно30Кнопка50.MyObj, e, Nothing, "Клик")
        If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка5").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка5").Props.Tag)) Then
            peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://ru.socialposter.com/"
        End If
        PropSob.Zavershit()
    End Sub
    ''' <summary>
    ''' This follows the same pattern, with Кнопка6 and its own address.
    ''' </summary>
    Public Sub Окно30Кнопка60_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (peremens.RunProj.isINITIALIZATED = True) Then
            Exit Sub
        End If
        Dim PropSob As PropertysSobyt
        PropSob = New PropertysSobyt(Окно30Кнопка60.MyObj, e, Nothing, "Клик")
        If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка6").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка6").Props.Tag)) Then
            peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://ru.sociallist.net/submit.php"
        End If
        PropSob.Zavershit()
    End Sub
    ''' <summary>
    ''' This follows the same pattern, with Кнопка7 and its own address.
    ''' </summary>
    Public Sub Окно30Кнопка70_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (peremens.RunProj.isINITIALIZATED = True) Then
            Exit Sub
        End If
        Dim PropSob As PropertysSobyt
        PropSob = New PropertysSobyt(Окно30Кнопка70.MyObj, e, Nothing, "Клик")
        If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка7").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка7").Props.Tag)) Then
            peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://www.socialmarker.com/"
        End If
        PropSob.Zavershit()
    End Sub
    ''' <summary>
    ''' This follows the same pattern, with Кнопка8 and its own address.
    ''' </summary>
    Public Sub Окно30Кнопка80_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (peremens.RunProj.isINITIALIZATED = True) Then
            Exit Sub
        End If
        Dim PropSob As PropertysSobyt
        PropSob = New PropertysSobyt(Окно30Кнопка80.MyObj, e, Nothing, "Клик")
        If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка8").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка8").Props.Tag)) Then
            peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://sociallist.net/submit.php"
        End If
        PropSob.Zavershit()
    End Sub
    ''' <summary>
    ''' This follows the same pattern, with Кнопка9 and its own address.
    ''' </summary>
    Public Sub Окно30Кнопка90_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (peremens.RunProj.isINITIALIZATED = True) Then
            Exit Sub
        End If
        Dim PropSob As PropertysSobyt
        PropSob = New PropertysSobyt(Окно30Кнопка90.MyObj, e, Nothing, "Клик")
        If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка9").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно3.Кнопка9").Props.Tag)) Then
            peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://socialposter.com/"
        End If
        PropSob.Zavershit()
    End Sub
    ''' <summary>
    ''' This handler belongs to Окно4 and uses a condition that depends on two different objects.
    ''' </summary>
    Public Sub Окно40Кнопка10_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If (peremens.RunProj.isINITIALIZATED = True) Then
            Exit Sub
        End If
        Dim PropSob As PropertysSobyt
        PropSob = New PropertysSobyt(Окно40Кнопка10.MyObj, e, Nothing, "Клик")
        ' UCase on both Tag values makes the comparison case-insensitive: tags "Abc" and "ABC"
        ' both become "ABC", so the condition holds.
        If peremens.returnBoolean(UCase(peremens.RunProj.GetObjFromUniqName("Окно4.Кнопка1").Props.Tag) = UCase(peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Tag)) Then
            ' The address changes only when the tags match; otherwise the handler goes straight to
            ' Zavershit.
            peremens.RunProj.GetObjFromUniqName("Окно1.Браузер1").Props.Url = "http://guestbook.example/gb/0-1"
        End If
        PropSob.Zavershit()
    End Sub
End Module
