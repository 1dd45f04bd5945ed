Option Strict Off
Option Explicit On

''' <summary>
''' The start: builds the windows, names their objects, applies the view, attaches the handlers
''' and runs Окно1.
''' </summary>
Public Module Zapusk
    ''' <summary>
    ''' Podgotovit must finish before Application.Run, which shows Окно1 and pumps messages until it
    ''' closes. ClosingTests expects that close to dispose Окно1 and set proj.isCLOSING.
    ''' </summary>
    Public Sub Main()
        Podgotovit()
        Application.Run(Окно10Окно10)
    End Sub

    ''' <summary>Everything the start does before Application.Run.</summary>
    Public Sub Podgotovit()
        ' While the flag is True every handler returns at once, so the Text and size changes of
        ' Vid.Primenit run no program logic. It drops to False only after Podklyuchit, when the
        ' windows are complete.
        RunProj.isINITIALIZATED = True
        ' Registering first touches CodeAlg and so builds all its fields, and Primenit and
        ' Podklyuchit then work on those built controls.
        Zaregistrirovat()
        Vid.Primenit()
        Podklyuchit()
        RunProj.isINITIALIZATED = False
    End Sub

    ''' <summary>
    ''' Registers every object of CodeAlg under its unique name. A field is the window's name and
    ''' the object's name, spaces after the first letter as "_", each followed by "0": Окно10Кнопка20
    ''' is "Окно1.Кнопка2", _Полезные_объекты0_Экран0 is "_Полезные объекты._Экран".
    ''' A window's field repeats its name: Окно20Окно20. Touching CodeAlg builds its fields.
    ''' </summary>
    Private Sub Zaregistrirovat()
        ' Each property is read with GetValue(Nothing), which works only for shared properties.
        Dim polya = GetType(CodeAlg).GetProperties()
        ' A window's property name repeats its own name, so half the name is the window prefix.
        ' "Окно20Окно20" has 12 characters and 12 \ 2 = 6 gives "Окно20", while
        ' "_Полезные_объекты0_Полезные_объекты0" gives its first 18 characters.
        Dim okna = polya.Where(Function(p) TypeOf p.GetValue(Nothing) Is runF).Select(Function(p) Left(p.Name, p.Name.Length \ 2)).ToList()
        For Each pole In polya
            ' The window is the first prefix the name starts with, and this includes the window's
            ' own property: "Окно20Окно20" leaves "Окно20" as its object part. A name matching no
            ' prefix makes First throw InvalidOperationException and stops the start.
            Dim okno = okna.First(Function(o) pole.Name.StartsWith(o))
            ' Both parts go through ImyaIz, so Окно10Кнопка20 splits into "Окно10" and "Кнопка20"
            ' and is stored as "Окно1.Кнопка2", the form that GetObjFromUniqName and
            ' Programma.Brauzer look up.
            RunProj.Zaregistrirovat(ImyaIz(okno) & "." & ImyaIz(pole.Name.Substring(okno.Length)), pole.GetValue(Nothing))
        Next
    End Sub

    ''' <summary>
    ''' Keeps the first character as it is, drops the last one (the trailing "0") and turns each "_"
    ''' in between into a space, so "_Полезные_объекты0" keeps its leading "_" and becomes
    ''' "_Полезные объекты". A part shorter than two characters gives Mid a negative length, and Mid
    ''' then throws ArgumentException.
    ''' </summary>
    Private Function ImyaIz(chast As String) As String
        Return Left(chast, 1) & Replace(Mid(chast, 2, Len(chast) - 2), "_", " ")
    End Function

    ''' <summary>Attaches the handlers of CodeAlg that have no Handles clause.</summary>
    Private Sub Podklyuchit()
        ' Each AddHandler adds one more subscription, so running this twice would fire each
        ' handler twice. Podgotovit runs it once per start, and Programma.Zapustit refuses a
        ' second start. Окно1's buttons 20 to 120 are not attached here.
        AddHandler Окно10Кнопка130.Click, AddressOf Окно10Кнопка130_Click
        AddHandler Окно10Кнопка140.Click, AddressOf Окно10Кнопка140_Click
        AddHandler Окно10Кнопка150.Click, AddressOf Окно10Кнопка150_Click
        AddHandler Окно10Кнопка160.Click, AddressOf Окно10Кнопка160_Click
        AddHandler Окно20Кнопка10.Click, AddressOf Окно20Кнопка10_Click
        AddHandler Окно20Кнопка20.Click, AddressOf Окно20Кнопка20_Click
        AddHandler Окно20Кнопка30.Click, AddressOf Окно20Кнопка30_Click
        AddHandler Окно20Кнопка40.Click, AddressOf Окно20Кнопка40_Click
        AddHandler Окно20Кнопка50.Click, AddressOf Окно20Кнопка50_Click
        AddHandler Окно20Кнопка60.Click, AddressOf Окно20Кнопка60_Click
        AddHandler Окно20Кнопка70.Click, AddressOf Окно20Кнопка70_Click
        AddHandler Окно20Кнопка80.Click, AddressOf Окно20Кнопка80_Click
        AddHandler Окно20Кнопка90.Click, AddressOf Окно20Кнопка90_Click
        AddHandler Окно20Кнопка100.Click, AddressOf Окно20Кнопка100_Click
        AddHandler Окно20Кнопка110.Click, AddressOf Окно20Кнопка110_Click
        AddHandler Окно20Кнопка120.Click, AddressOf Окно20Кнопка120_Click
        AddHandler Окно20Кнопка130.Click, AddressOf Окно20Кнопка130_Click
        AddHandler Окно20Кнопка140.Click, AddressOf Окно20Кнопка140_Click
        AddHandler Окно20Кнопка150.Click, AddressOf Окно20Кнопка150_Click
        AddHandler Окно20Кнопка160.Click, AddressOf Окно20Кнопка160_Click
        AddHandler Окно20Кнопка170.Click, AddressOf Окно20Кнопка170_Click
        AddHandler Окно20Кнопка180.Click, AddressOf Окно20Кнопка180_Click
        AddHandler Окно20Кнопка190.Click, AddressOf Окно20Кнопка190_Click
        AddHandler Окно20Кнопка200.Click, AddressOf Окно20Кнопка200_Click
        AddHandler Окно20Кнопка210.Click, AddressOf Окно20Кнопка210_Click
        AddHandler Окно20Кнопка220.Click, AddressOf Окно20Кнопка220_Click
        AddHandler Окно20Кнопка230.Click, AddressOf Окно20Кнопка230_Click
        AddHandler Окно20Кнопка240.Click, AddressOf Окно20Кнопка240_Click
        AddHandler Окно20Кнопка250.Click, AddressOf Окно20Кнопка250_Click
        AddHandler Окно20Кнопка260.Click, AddressOf Окно20Кнопка260_Click
        AddHandler Окно20Кнопка270.Click, AddressOf Окно20Кнопка270_Click
        AddHandler Окно20Кнопка280.Click, AddressOf Окно20Кнопка280_Click
        AddHandler Окно20Кнопка290.Click, AddressOf Окно20Кнопка290_Click
        AddHandler Окно30Кнопка10.Click, AddressOf Окно30Кнопка10_Click
        AddHandler Окно30Кнопка20.Click, AddressOf Окно30Кнопка20_Click
        AddHandler Окно30Кнопка30.Click, AddressOf Окно30Кнопка30_Click
        AddHandler Окно30Кнопка40.Click, AddressOf Окно30Кнопка40_Click
        AddHandler Окно30Кнопка50.Click, AddressOf Окно30Кнопка50_Click
        AddHandler Окно30Кнопка60.Click, AddressOf Окно30Кнопка60_Click
        AddHandler Окно30Кнопка70.Click, AddressOf Окно30Кнопка70_Click
        AddHandler Окно30Кнопка80.Click, AddressOf Окно30Кнопка80_Click
        AddHandler Окно30Кнопка90.Click, AddressOf Окно30Кнопка90_Click
        AddHandler Окно40Кнопка10.Click, AddressOf Окно40Кнопка10_Click
        AddHandler Окно40Кнопка20.Click, AddressOf Окно40Кнопка20_Click
        AddHandler Окно40Кнопка30.Click, AddressOf Окно40Кнопка30_Click
        AddHandler Окно40Кнопка40.Click, AddressOf Окно40Кнопка40_Click
        AddHandler Окно40Кнопка50.Click, AddressOf Окно40Кнопка50_Click
        AddHandler Окно40Кнопка60.Click, AddressOf Окно40Кнопка60_Click
        AddHandler Окно40Кнопка70.Click, AddressOf Окно40Кнопка70_Click
        AddHandler Окно40Рекламная0.Click, AddressOf Окно40Рекламная0_Click
        ' These four windows get a FormClosing handler.
        ' ClosingACatalogueWindowHidesIt_UnlessForbidden expects Close to hide a catalogue window
        ' without disposing it, so its button can show it again, and to keep it visible when
        ' ForbidClose is "Да".
        AddHandler Окно20Окно20.Disposed, AddressOf Окно20Окно20_DisposedEnd
        AddHandler Окно20Окно20.FormClosing, AddressOf Окно20Окно20_FormClosingNado
        AddHandler Окно30Окно30.Disposed, AddressOf Окно30Окно30_DisposedEnd
        AddHandler Окно30Окно30.FormClosing, AddressOf Окно30Окно30_FormClosingNado
        AddHandler Окно40Окно40.Disposed, AddressOf Окно40Окно40_DisposedEnd
        AddHandler Окно40Окно40.FormClosing, AddressOf Окно40Окно40_FormClosingNado
        AddHandler _Полезные_объекты0_Полезные_объекты0.Disposed, AddressOf _Полезные_объекты0_Полезные_объекты0_DisposedEnd
        AddHandler _Полезные_объекты0_Полезные_объекты0.FormClosing, AddressOf _Полезные_объекты0_Полезные_объекты0_FormClosingNado
    End Sub
End Module
