' Holds one shared instance of each runF, runLb, runW, runT, runB, runTPl, runMMs and PoleznieObj
' object as public module-level fields, reachable from anywhere in the project without
' qualification. Each field is built by its own initializer when the module is first used. The
' fields fall into five groups by name prefix: Окно10, Окно20, Окно30, Окно40 and
' _Полезные_объекты0. Each group opens with a runF field. Because every field is WithEvents, a
' Handles clause naming one binds to whatever object that field holds, so assigning a new object
' or Nothing moves or drops that binding.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Module CodeAlg
    ''' <summary>
    ''' Module field initializers run in declaration order, so this runF is constructed before every
    ''' field listed after it. The same holds for the runF that opens each later group, so
    ''' reordering lines changes construction order.
    ''' </summary>
    Public WithEvents Окно10Окно10 As runF = New runF()
    Public WithEvents Окно10Надпись10 As runLb = New runLb()
    ''' <summary>
    ''' The runW and runT fields appear only in this group. The same is true of the runTPl and the
    ''' four runMMs fields further down.
    ''' </summary>
    Public WithEvents Окно10Браузер10 As runW = New runW()
    Public WithEvents Окно10Текст10 As runT = New runT()
    Public WithEvents Окно10Кнопка10 As runB = New runB()
    Public WithEvents Окно10Надпись20 As runLb = New runLb()
    Public WithEvents Окно10Панель_инструментов10 As runTPl = New runTPl()
    Public WithEvents Окно10ИнструментНазад0 As runMMs = New runMMs()
    Public WithEvents Окно10ИнструментВперед0 As runMMs = New runMMs()
    Public WithEvents Окно10ИнструментОбновить0 As runMMs = New runMMs()
    Public WithEvents Окно10ИнструментДомой0 As runMMs = New runMMs()
    ''' <summary>
    ''' Button suffixes step by 10, giving 16 runB fields here, Кнопка10 through Кнопка160. Кнопка20
    ''' onward sit after the runTPl and runMMs fields rather than next to Кнопка10.
    ''' </summary>
    Public WithEvents Окно10Кнопка20 As runB = New runB()
    Public WithEvents Окно10Кнопка30 As runB = New runB()
    Public WithEvents Окно10Кнопка40 As runB = New runB()
    Public WithEvents Окно10Кнопка50 As runB = New runB()
    Public WithEvents Окно10Кнопка60 As runB = New runB()
    Public WithEvents Окно10Кнопка70 As runB = New runB()
    Public WithEvents Окно10Кнопка80 As runB = New runB()
    Public WithEvents Окно10Кнопка90 As runB = New runB()
    Public WithEvents Окно10Кнопка100 As runB = New runB()
    Public WithEvents Окно10Кнопка110 As runB = New runB()
    Public WithEvents Окно10Кнопка120 As runB = New runB()
    Public WithEvents Окно10Кнопка130 As runB = New runB()
    Public WithEvents Окно10Кнопка140 As runB = New runB()
    Public WithEvents Окно10Кнопка150 As runB = New runB()
    Public WithEvents Окно10Кнопка160 As runB = New runB()
    ''' <summary>
    ''' Second group: a runF followed by 29 runB fields, Кнопка10 to Кнопка290 in steps of 10, and
    ''' nothing else.
    ''' </summary>
    Public WithEvents Окно20Окно20 As runF = New runF()
    Public WithEvents Окно20Кнопка10 As runB = New runB()
    Public WithEvents Окно20Кнопка20 As runB = New runB()
    Public WithEvents Окно20Кнопка30 As runB = New runB()
    Public WithEvents Окно20Кнопка40 As runB = New runB()
    Public WithEvents Окно20Кнопка50 As runB = New runB()
    Public WithEvents Окно20Кнопка60 As runB = New runB()
    Public WithEvents Окно20Кнопка70 As runB = New runB()
    Public WithEvents Окно20Кнопка80 As runB = New runB()
    Public WithEvents Окно20Кнопка90 As runB = New runB()
    Public WithEvents Окно20Кнопка100 As runB = New runB()
    Public WithEvents Окно20Кнопка110 As runB = New runB()
    Public WithEvents Окно20Кнопка120 As runB = New runB()
    Public WithEvents Окно20Кнопка130 As runB = New runB()
    Public WithEvents Окно20Кнопка140 As runB = New runB()
    Public WithEvents Окно20Кнопка150 As runB = New runB()
    Public WithEvents Окно20Кнопка160 As runB = New runB()
    Public WithEvents Окно20Кнопка170 As runB = New runB()
    Public WithEvents Окно20Кнопка180 As runB = New runB()
    Public WithEvents Окно20Кнопка190 As runB = New runB()
    Public WithEvents Окно20Кнопка200 As runB = New runB()
    Public WithEvents Окно20Кнопка210 As runB = New runB()
    Public WithEvents Окно20Кнопка220 As runB = New runB()
    Public WithEvents Окно20Кнопка230 As runB = New runB()
    Public WithEvents Окно20Кнопка240 As runB = New runB()
    Public WithEvents Окно20Кнопка250 As runB = New runB()
    Public WithEvents Окно20Кнопка260 As runB = New runB()
    Public WithEvents Окно20Кнопка270 As runB = New runB()
    Public WithEvents Окно20Кнопка280 As runB = New runB()
    Public WithEvents Окно20Кнопка290 As runB = New runB()
    ''' <summary>
    ''' Third group: a runF and nine runB fields, Кнопка10 to Кнопка90.
    ''' </summary>
    Public WithEvents Окно30Окно30 As runF = New runF()
    Public WithEvents Окно30Кнопка10 As runB = New runB()
    Public WithEvents Окно30Кнопка20 As runB = New runB()
    Public WithEvents Окно30Кнопка30 As runB = New runB()
    Public WithEvents Окно30Кнопка40 As runB = New runB()
    Public WithEvents Окно30Кнопка50 As runB = New runB()
    Public WithEvents Окно30Кнопка60 As runB = New runB()
    Public WithEvents Окно30Кнопка70 As runB = New runB()
    Public WithEvents Окно30Кнопка80 As runB = New runB()
    Public WithEvents Окно30Кнопка90 As runB = New runB()
    Public WithEvents Окно40Окно40 As runF = New runF()
    Public WithEvents Окно40Кнопка10 As runB = New runB()
    ''' <summary>
    ''' Окно40Рекламная0 is a runB like its neighbours, but it breaks the Кнопка numbering by
    ''' sitting between Кнопка10 and Кнопка20. Counting it, this group has nine runB fields.
    ''' </summary>
    Public WithEvents Окно40Рекламная0 As runB = New runB()
    Public WithEvents Окно40Кнопка20 As runB = New runB()
    Public WithEvents Окно40Кнопка30 As runB = New runB()
    Public WithEvents Окно40Кнопка40 As runB = New runB()
    Public WithEvents Окно40Кнопка50 As runB = New runB()
    Public WithEvents Окно40Кнопка60 As runB = New runB()
    Public WithEvents Окно40Кнопка70 As runB = New runB()
    Public WithEvents Окно40Кнопка80 As runB = New runB()
    ''' <summary>
    ''' Unlike the Окно groups, this prefix begins with an underscore, and its runF is followed only
    ''' by PoleznieObj fields.
    ''' </summary>
    Public WithEvents _Полезные_объекты0_Полезные_объекты0 As runF = New runF()
    ''' <summary>
    ''' Each PoleznieObj gets a distinct string that mirrors its field name. To get the string, drop
    ''' the prefix _Полезные_объекты0 and the trailing 0, then turn each underscore after the first
    ''' into a space. For example, _Полезные_объекты0_Вызвать_событие0 gets "_Вызвать событие".
    ''' </summary>
    Public WithEvents _Полезные_объекты0_Экран0 As PoleznieObj = New PoleznieObj("_Экран")
    Public WithEvents _Полезные_объекты0_Файлы_и_папки0 As PoleznieObj = New PoleznieObj("_Файлы и папки")
    Public WithEvents _Полезные_объекты0_Прерывания0 As PoleznieObj = New PoleznieObj("_Прерывания")
    Public WithEvents _Полезные_объекты0_Система0 As PoleznieObj = New PoleznieObj("_Система")
    Public WithEvents _Полезные_объекты0_Реестр0 As PoleznieObj = New PoleznieObj("_Реестр")
    Public WithEvents _Полезные_объекты0_Вызвать_событие0 As PoleznieObj = New PoleznieObj("_Вызвать событие")
    Public WithEvents _Полезные_объекты0_Текст0 As PoleznieObj = New PoleznieObj("_Текст")
    Public WithEvents _Полезные_объекты0_Показать_сообщение0 As PoleznieObj = New PoleznieObj("_Показать сообщение")
    Public WithEvents _Полезные_объекты0_Дата0 As PoleznieObj = New PoleznieObj("_Дата")
    ''' <summary>
    ''' This is the last of ten PoleznieObj fields. A new one should keep the same match between its
    ''' field name and its string argument.
    ''' </summary>
    Public WithEvents _Полезные_объекты0_Расширенные_возможности0 As PoleznieObj = New PoleznieObj("_Расширенные возможности")
End Module
