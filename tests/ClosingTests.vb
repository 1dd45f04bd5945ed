Option Strict Off
Option Explicit On

<Collection("Закрытие")>
Public Class ClosingTests
    <Fact>
    Public Sub ClosingOkno1EndsTheProgram_OtherWindowsOpen()
        Programma.Zapustit()
        Окно10Кнопка60.PerformClick()
        ' Closes Окно1 100 ms after the message loop starts, so that Application.Run returns and
        ' the asserts can run.
        Dim taymer As New Timer With {.Interval = 100}
        AddHandler taymer.Tick, Sub()
                                    taymer.Stop()
                                    Окно10Окно10.Close()
                                End Sub
        taymer.Start()
        Application.Run(Окно10Окно10)
        Assert.True(Окно10Окно10.IsDisposed)
        Assert.True(proj.isCLOSING)
    End Sub
End Class
