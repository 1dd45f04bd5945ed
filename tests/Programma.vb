Option Strict Off
Option Explicit On

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TestCollectionOrderer("ZakrytieNaposledok", "Tests")>

''' <summary>
''' The program, started once for all tests the way Sub Main starts it, with Окно1 shown.
''' </summary>
Public Module Programma
    Private Zapushena As Boolean
    Public TekstPriStarte As String
    Public AdresPriStarte As String

    Public Sub Zapustit()
        If Zapushena Then Exit Sub
        Zapushena = True
        Zapusk.Podgotovit()
        TekstPriStarte = Окно10Текст10.Text
        Окно10Окно10.Show()
        AdresPriStarte = Brauzer.Props.Url
    End Sub

    Public Function Brauzer() As UniqObj
        Return RunProj.GetObjFromUniqName("Окно1.Браузер1")
    End Function

    ''' <summary>Raises a control's own event through its protected On… method.</summary>
    Public Sub Vyzvat(obekt As Object, metod As String, argument As Object)
        obekt.GetType().GetMethod(metod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(obekt, {argument})
    End Sub
End Module

''' <summary>Closing Окно1 ends the program, so its collection runs last.</summary>
Public Class ZakrytieNaposledok
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(collections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return collections.OrderBy(Function(c) c.DisplayName = "Закрытие")
    End Function
End Class
