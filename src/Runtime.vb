Option Strict Off
Option Explicit On

''' <summary>
''' A window. A control, when built, goes onto the runF built last.
''' </summary>
Public Class runF
    Inherits Form
    Public Shared Posledniy As runF
    Private Zakryvaetsya As Boolean

    Public Sub New()
        Posledniy = Me
    End Sub

    Public ReadOnly Property Props As Propertys
        Get
            Return UniqObj.Dlya(Me).Props
        End Get
    End Property

    ''' <summary>
    ''' Under Mono, Application.Exit called from this window's own FormClosing handler raises
    ''' FormClosing on it again, without end. That re-entry is dropped, as .NET does.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        If Zakryvaetsya Then Exit Sub
        Zakryvaetsya = True
        Try
            MyBase.OnFormClosing(e)
        Finally
            Zakryvaetsya = False
        End Try
    End Sub
End Class

Public Class runB
    Inherits Button
    ''' <summary>Raised when the button is created on screen, that is when its window is first shown.</summary>
    Public Shadows Event Created As EventHandler

    Public Sub New()
        runF.Posledniy.Controls.Add(Me)
    End Sub

    Public ReadOnly Property MyObj As UniqObj
        Get
            Return UniqObj.Dlya(Me)
        End Get
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

Public Class runLb
    Inherits Label

    Public Sub New()
        runF.Posledniy.Controls.Add(Me)
    End Sub
End Class

Public Class runT
    Inherits TextBox

    Public Sub New()
        runF.Posledniy.Controls.Add(Me)
    End Sub

    Public ReadOnly Property MyObj As UniqObj
        Get
            Return UniqObj.Dlya(Me)
        End Get
    End Property
End Class

Public Class runW
    Inherits WebBrowser
    ''' <summary>The last well-formed link the status line showed.</summary>
    Public lastLink As String = ""

    Public Sub New()
        runF.Posledniy.Controls.Add(Me)
    End Sub

    Public ReadOnly Property MyObj As UniqObj
        Get
            Return UniqObj.Dlya(Me)
        End Get
    End Property
End Class

''' <summary>
''' A tool strip. A tool-strip item, when built, goes onto the runTPl built last.
''' </summary>
Public Class runTPl
    Inherits ToolStrip
    Public Shared Posledniy As runTPl

    Public Sub New()
        MyBase.New()
        Posledniy = Me
        runF.Posledniy.Controls.Add(Me)
    End Sub
End Class

Public Class runMMs
    Inherits ToolStripButton

    Public Sub New()
        runTPl.Posledniy.Items.Add(Me)
    End Sub

    Public ReadOnly Property MyObj As UniqObj
        Get
            Return UniqObj.Dlya(Me)
        End Get
    End Property
End Class

''' <summary>
''' A helper of the hidden window "_Полезные объекты". It keeps its name.
''' </summary>
Public Class PoleznieObj
    Public ReadOnly Name As String

    Public Sub New(name As String)
        Me.Name = name
    End Sub
End Class

''' <summary>
''' The record of one object: its unique name ("Window.Object") and its properties.
''' </summary>
Public Class UniqObj
    Private Shared ReadOnly Vse As New Dictionary(Of Object, UniqObj)
    Public UniqName As String = ""
    Public ReadOnly Props As Propertys

    Private Sub New(obekt As Object)
        Props = New Propertys(obekt)
    End Sub

    ''' <summary>The record of the object, made on the first call.</summary>
    Public Shared Function Dlya(obekt As Object) As UniqObj
        If Not Vse.ContainsKey(obekt) Then Vse(obekt) = New UniqObj(obekt)
        Return Vse(obekt)
    End Function
End Class

''' <summary>
''' An object's properties in the runtime's string form: "Да"/"Нет" for yes/no.
''' </summary>
Public Class Propertys
    Private ReadOnly Obekt As Object
    Private Adres As String = ""
    Public MainForm As String = "Нет"
    Public ForbidClose As String = "Нет"

    Public Sub New(obekt As Object)
        Me.Obekt = obekt
    End Sub

    Public Property Text As String
        Get
            Return Obekt.Text
        End Get
        Set(value As String)
            Obekt.Text = value
        End Set
    End Property

    Public ReadOnly Property Tag As String
        Get
            Return If(Obekt.Tag Is Nothing, "", CStr(Obekt.Tag))
        End Get
    End Property

    Public WriteOnly Property Enabled As String
        Set(value As String)
            Obekt.Enabled = DaOrNet(value)
        End Set
    End Property

    Public Sub Show()
        Obekt.Show()
    End Sub

    ''' <summary>Set: sends the browser there. Get: the address last sent.</summary>
    Public Property Url As String
        Get
            Return Adres
        End Get
        Set(value As String)
            Adres = value
            Obekt.Navigate(value)
        End Set
    End Property

    Public ReadOnly Property Statustext As String
        Get
            Return Obekt.StatusText
        End Get
    End Property

    Public ReadOnly Property Cangoback As String
        Get
            Return If(Obekt.CanGoBack, "Да", "Нет")
        End Get
    End Property

    Public ReadOnly Property Cangoforward As String
        Get
            Return If(Obekt.CanGoForward, "Да", "Нет")
        End Get
    End Property

    Public Sub Goback()
        Obekt.GoBack()
    End Sub

    Public Sub Goforward()
        Obekt.GoForward()
    End Sub

    Public Sub Gohome()
        Obekt.GoHome()
    End Sub

    ''' <summary>"полностью" refreshes completely, another word normally.</summary>
    Public Sub Refreshpage(vid As String)
        Obekt.Refresh(If(UCase(vid) = UCase("полностью"), WebBrowserRefreshOption.Completely, WebBrowserRefreshOption.Normal))
    End Sub
End Class

''' <summary>
''' The record of one event. Creating it makes it the current event; Zavershit ends it, so the
''' event open before it is current again.
''' </summary>
Public Class PropertysSobyt
    Private Shared ReadOnly Otkrytye As New List(Of PropertysSobyt)
    Private ReadOnly Obekt As UniqObj
    Private ReadOnly Argumenty As EventArgs

    Public Sub New(obj As UniqObj, e As EventArgs, Optional dop As Object = Nothing, Optional imya As String = "")
        Obekt = obj
        Argumenty = e
        Otkrytye.Add(Me)
    End Sub

    ''' <summary>The name of the window whose object raised the current event.</summary>
    Public Shared ReadOnly Property OknoTekushego As String
        Get
            Return Split(Otkrytye(Otkrytye.Count - 1).Obekt.UniqName, ".")(0)
        End Get
    End Property

    Public Sub Zavershit()
        Otkrytye.Remove(Me)
    End Sub

    ''' <summary>An event parameter by its name; MyZnak & "НАЖАТАЯ КЛАВИША" is the key pressed.</summary>
    Public Function ParamyUp(imya As String) As String
        If UCase(imya) = UCase(MyZnak & "НАЖАТАЯ КЛАВИША") AndAlso TypeOf Argumenty Is KeyEventArgs Then
            Dim klavisha = CType(Argumenty, KeyEventArgs).KeyCode
            ' Enter and Return are one value, so ToString may give either name.
            Return If(klavisha = Keys.Enter, "Enter", klavisha.ToString())
        End If
        Return ""
    End Function
End Class
