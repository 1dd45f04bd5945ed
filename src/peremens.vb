Option Strict Off
Option Explicit On

Public Module peremens
    Public RunProj As New Proekt()
    ''' <summary>The mark that begins an event parameter's name.</summary>
    Public Const MyZnak As String = "@"

    Public Function returnBoolean(uslovie As Object) As Boolean
        Return CBool(uslovie)
    End Function

    ''' <summary>True for "Да" in any case, False otherwise.</summary>
    Public Function DaOrNet(znachenie As Object) As Boolean
        Return UCase(CStr(znachenie)) = UCase("Да")
    End Function

    ''' <summary>The word in the program's language. The program has only Russian.</summary>
    Public Function trans(slovo As String) As String
        Return slovo
    End Function

    ''' <summary>True (the key is kept out) for Enter in a single-line text box.</summary>
    Public Function TextBoxAllow(sender As Object, e As KeyPressEventArgs) As Boolean
        Return e.KeyChar = ControlChars.Cr AndAlso Not sender.Multiline
    End Function

    ''' <summary>A link that asks for a new window opens in the same browser.</summary>
    Public Sub WebBrowser_NewWindowNado(sender As Object, e As CancelEventArgs)
        If sender.lastLink = "" Then Exit Sub
        e.Cancel = True
        sender.MyObj.Props.Url = sender.lastLink
    End Sub
End Module

Public Module proj
    ''' <summary>Set once the program is closing.</summary>
    Public isCLOSING As Boolean
End Module

''' <summary>
''' The running project: its objects by unique name.
''' </summary>
Public Class Proekt
    ''' <summary>True while the start builds the windows; every handler does nothing then.</summary>
    Public isINITIALIZATED As Boolean
    Private ReadOnly Obekty As New Dictionary(Of String, UniqObj)

    Public Sub Zaregistrirovat(uniqName As String, obekt As Object)
        Dim zapis = UniqObj.Dlya(obekt)
        zapis.UniqName = uniqName
        Obekty(uniqName) = zapis
    End Sub

    ''' <summary>
    ''' The record of "Window.Object". The window "_Окно события" is the window of the object
    ''' whose event is current.
    ''' </summary>
    Public Function GetObjFromUniqName(uniqName As String) As UniqObj
        Const OknoSobytiya As String = "_Окно события."
        If uniqName.StartsWith(OknoSobytiya) Then
            uniqName = PropertysSobyt.OknoTekushego & "." & uniqName.Substring(OknoSobytiya.Length)
        End If
        Return Obekty(uniqName)
    End Function
End Class
