''' <summary>
''' Shared, program-wide state kept as public module fields, along with the enums and structures
''' that describe drawing frames, their title-block stamps and the text, attribute and table entries
''' read from them. Any code in the program reads and writes these fields directly, so a value set
''' in one place is seen everywhere without being passed. Fields with an initializer get it when the
''' module's fields are first initialized. All others start at their type defaults (Nothing, 0,
''' False or an all-default structure) until some code assigns them.
''' </summary>
Module ModulAPIPublic
    Public Const LicenseNameDLL As String = "ifyxeruq.dll"
    ''' <summary>
    ''' Character code 9 is the tab; unlike its neighbours below, this one is typed Char rather than
    ''' String.
    ''' </summary>
    Public KeysTab As Char = Convert.ToChar(9)
    ''' <summary>
    ''' Holds Nothing rather than an empty string: concatenation and String.IsNullOrEmpty treat the
    ''' two alike, but an Is Nothing test tells them apart and calling .Length on it throws.
    ''' </summary>
    Public vbNullStringChr As String = Nothing
    ''' <summary>
    ''' Environment.NewLine follows the running platform, so this is CR LF on Windows but LF alone
    ''' on Unix-like systems, whatever the name says.
    ''' </summary>
    Public vbCrLfChr As String = Environment.NewLine
    ''' <summary>
    ''' Convert.ToChar gives a Char that is widened implicitly to a one-character String; codes 10,
    ''' 13, 27 and 34 are line feed, carriage return, escape and double quote.
    ''' </summary>
    Public vbLfChr10 As String = Convert.ToChar(10)
    Public vbCrChr13 As String = Convert.ToChar(13)
    Public vbChr27 As String = Convert.ToChar(27)
    Public Chr34 As String = Convert.ToChar(34)
    Public DLLPut As String = ""
    ''' <summary>
    ''' Created as part of the module's field initialization, which runs on first access to any
    ''' field here; an exception from its constructor would surface as a TypeInitializationException
    ''' at that first access, wherever it happens, and later accesses to the module would fail too.
    ''' </summary>
    Public DLLKDM As New kdmreverscadx64.Kdmreverscadclass
    Public NameIniFormSizeIni As String = "FormSize.ini"
    Public NameSectionFormSizeIni As String = "FormSize"

    ''' <summary>
    ''' Starts as an empty list, not Nothing, so callers can Add to it without creating it first.
    ''' </summary>
    Public ListSpisokMashtab As New List(Of Double)
    Public ZapuskProgrammi As Boolean = False
    Public ExitProgram As Boolean = False
    Public PutFileNewsSite As String = "/news/news.txt"
    Public FormShablon As FormTempShablon
    Public FormPrint As FormTempPrint
    Public TypeProgStart As String 'ПНВООКСМПОНМ1,,,
    Public LangPrograma As String
    Public NamePrograma As String
    Public SaitPrograma As String
    Public EmailPrograma As String
    Public VersionPrograma As String
    Public NomerVersionPrograma As String
    Public PutFileVersionSite As String
    Public PutVideourokiSite As String
    Public StartMainForm As Form
    Public ProvStartPDF As Boolean = False
    Public LoadFileHelp As Boolean = False
    'Polyline
    Public SpisokLWPOLYLINE() As ParametriLWPOLYLINE
    ''' <summary>
    ''' This array and SpisokLWPOLYLINE above are Nothing until ReDim, so UBound or indexing before
    ''' that throws; the counters below start at 0 and nothing in this module keeps them in step
    ''' with the array bounds.
    ''' </summary>
    Public TempSpisokLWPOLYLINE() As ParametriLWPOLYLINE
    Public NomerLWPOLYLINE As Integer = 0
    Public NomerTempPOLYLINE As Integer = 0
    Public PublicNomerZadanie As Integer = 0
    Public MeFolderPath As String
    ''' <summary>
    ''' Typed Object, so any member call on it is late-bound, resolved only at run time, and
    ''' compiles only with Option Strict Off.
    ''' </summary>
    Public PutPapkaSaveOpenINI As Object
    Public NamePapkaINISaveOpen As String
    Public Prervat As Boolean
    Public TempProzrachnost As Short
    ''' <summary>
    ''' None = 0 makes it the default of any unassigned field of this type; the other members follow
    ''' as 1 through 10 in declaration order.
    ''' </summary>
    Public Enum TypObjStamp
        None = 0
        Polyline
        Block
        RevFormat
        SPDSCSOFT
        SPDSFormatTable
        SPDSTable
        SPDSAutodesk
        Proxy
        Viewport
        Table
    End Enum

    ''' <summary>
    ''' Values match TypObjStamp only in part: Block is 2 in both, but RevFormat is 6 here and 3
    ''' there, so converting between the two enums by number does not keep the meaning.
    ''' </summary>
    Public Enum TypObjInStamp
        None = 0
        Text
        Block
        Tabl
        SPDS
        SPDSFormatTable
        RevFormat
    End Enum

    Public StructShablonAtribut As TypStructShablonAtribut

    ''' <summary>
    ''' Value type with thirteen TypParam fields; assigning StructShablonAtribut to a variable
    ''' copies every field, so edits to the copy do not reach the shared field.
    ''' </summary>
    Public Structure TypStructShablonAtribut
        Dim Pozicia As TypParam
        Dim Oboznachenie As TypParam
        Dim Naimenovanie As TypParam
        Dim Tip As TypParam
        Dim Kod As TypParam
        Dim Zavod As TypParam
        Dim Edinica As TypParam
        Dim Kolvo As TypParam
        Dim Massa As TypParam
        Dim Primechanie As TypParam
        Dim UGO As TypParam
        Dim PostOboznachenie As TypParam
        Dim Naznachenie As TypParam
    End Structure
    ''' <summary>
    ''' All five members are strings, including the width, so numeric use needs parsing, and an
    ''' unassigned member is Nothing rather than empty.
    ''' </summary>
    Public Structure TypParam
        Dim Cel As String
        Dim Atribut As String
        Dim AtributILI As String
        Dim FullName As String
        Dim ShirinaCAD As String 'Единицы измерения AutoCAD
    End Structure
    Public StrokaAllNameAtribut As String
    ''' <summary>
    ''' No range is enforced on the components; the three color fields below start as 0, 0, 0 until
    ''' assigned.
    ''' </summary>
    Public Structure FormatColor
        Dim Red As Double
        Dim Green As Double
        Dim Blue As Double
    End Structure
    Public PDFRGBTextColor As FormatColor
    Public PDFPodlojkaRGBColor As FormatColor
    Public PDFRamkaRGBColor As FormatColor
    ''' <summary>
    ''' Same members and numeric values as TypObjStamp, one for one, but a separate type, so moving
    ''' a value between the two needs an explicit conversion.
    ''' </summary>
    Public Enum TypObjRamka
        None = 0
        Polyline
        Block
        RevFormat
        SPDSCSOFT
        SPDSFormatTable
        SPDSTable
        SPDSAutodesk
        Proxy
        Viewport
        Table
    End Enum
    Public Structure FormatPDF
        Dim FormatDlina As Double
        Dim FormatVisota As Double
        Dim MediaNames As String
    End Structure
    ''' <summary>
    ''' Nothing until ReDim; each entry pairs two Double dimensions with a media name string.
    ''' </summary>
    Public ListNANOformatPDF() As FormatPDF
    Public Enum GdePoisk
        No
        OnlyModel
        OnlyLayouts
        ModelLayouts
    End Enum
    Public Enum TypParamPoiskTekstov
        None
        NomerLista
        VsegoListov
        Naimenovanie
        Shifr
        NomerStranici
        Revizia
        Izm
    End Enum

    ''' <summary>
    ''' Module fields of structure type can be changed in place, as in
    ''' ParamPoiskText.Shifr.TextCheck = True; copying a member into a local and editing that leaves
    ''' the shared value unchanged.
    ''' </summary>
    Public ParamPoiskText As TypeParam2
    Public ParamPoiskSPDS As TypeParamSPDS
    Public Structure TypeParam1
        Dim TextCheck As Boolean 'Название
        Dim TablCheck As Boolean 'Таблица
        Dim CoordX As Double 'X
        Dim CoordY As Double 'Y
        Dim CoordRadX As Double '%
        Dim CoordRadY As Double '%
        Dim CoordXTabl As Double '%
        Dim CoordYTabl As Double '%
    End Structure
    ''' <summary>
    ''' Seven named entries and ten User slots all share the TypeParam1 layout; the direction text
    ''' is held once for the whole set rather than per entry.
    ''' </summary>
    Public Structure TypeParam2
        Dim Shifr As TypeParam1
        Dim NomerLista As TypeParam1
        Dim VsegoListov As TypeParam1
        Dim Naimenovanie As TypeParam1
        Dim NomerStranici As TypeParam1
        Dim Revizia As TypeParam1
        Dim Izm As TypeParam1
        Dim User1 As TypeParam1
        Dim User2 As TypeParam1
        Dim User3 As TypeParam1
        Dim User4 As TypeParam1
        Dim User5 As TypeParam1
        Dim User6 As TypeParam1
        Dim User7 As TypeParam1
        Dim User8 As TypeParam1
        Dim User9 As TypeParam1
        Dim User10 As TypeParam1
        Dim ShtampTablNaprav As String
    End Structure

    ''' <summary>
    ''' Every member is a String or Boolean, including MashtabSPDSCSOFT, which ParametriLWPOLYLINE
    ''' holds as Double, so copying it across needs a numeric conversion that throws on non-numeric
    ''' text.
    ''' </summary>
    Public Structure TypeParamSPDS
        Dim Shifr1 As String
        Dim Shifr2 As String
        Dim Shifr3 As String
        Dim NomerLista1 As String
        Dim NomerLista2 As String
        Dim NomerLista3 As String
        Dim VsegoListov1 As String
        Dim VsegoListov2 As String
        Dim VsegoListov3 As String
        Dim Naimenovanie1 As String
        Dim Naimenovanie2 As String
        Dim Naimenovanie3 As String
        Dim NomerStranici1 As String
        Dim NomerStranici2 As String
        Dim NomerStranici3 As String
        Dim OtstupSnizu1 As String
        Dim OtstupSnizu2 As String
        Dim OtstupSnizu3 As String
        Dim Revizia1 As String
        Dim Revizia2 As String
        Dim Revizia3 As String
        Dim MashtabSPDSCSOFT As String
        Dim ShtampForma As String
        'Name Atribut
        Dim CheckAtribut1 As Boolean
        Dim CheckAtribut2 As Boolean
        Dim CheckAtribut3 As Boolean
        Dim CheckAtribut4 As Boolean
        Dim CheckAtribut5 As Boolean
        Dim CheckAtribut6 As Boolean
        Dim CheckAtribut7 As Boolean
        Dim CheckAtribut8 As Boolean
        Dim CheckAtribut9 As Boolean
        Dim CheckAtribut10 As Boolean
        'Name Atribut End
        'Value Atribut
        Dim Atribut1 As String
        Dim Atribut2 As String
        Dim Atribut3 As String
        Dim Atribut4 As String
        Dim Atribut5 As String
        Dim Atribut6 As String
        Dim Atribut7 As String
        Dim Atribut8 As String
        Dim Atribut9 As String
        Dim Atribut10 As String
        'Value Atribut
    End Structure

    ''' <summary>
    ''' TextHWND is held as a string, like the other handle fields in these structures, and the
    ''' height is text as well, so arithmetic on it needs parsing first.
    ''' </summary>
    Public Structure TypeParamNaitiTekstVDocumente
        Dim Text As String
        Dim TextHWND As String
        Dim StilText As String
        Dim VisotaText As String
    End Structure
    Public ParamNaitiTekstVDocumente As TypeParamNaitiTekstVDocumente

    Public Structure TypeParamAtribut

        Dim Check As Boolean
        Dim AtrName As String
        Dim AtrZnachenie As String
        Dim AtrBlockHWND As String 'Блок у которого найден атрибут
        Dim AtrNameBlock As String
    End Structure
    ''' <summary>
    ''' Each member is a dynamic array; a freshly declared value such as ParamAtribut has every
    ''' array Nothing, so each must be ReDimmed before its first element is written.
    ''' </summary>
    Public Structure TypeParamNaitiAtribut

        Dim Shifr() As TypeParamAtribut
        Dim NomerLista() As TypeParamAtribut
        Dim VsegoListov() As TypeParamAtribut
        Dim Naimenovanie() As TypeParamAtribut
        Dim NomerStranici() As TypeParamAtribut
        Dim Revizia() As TypeParamAtribut
        Dim Izm() As TypeParamAtribut
        Dim AtrDop() As TypeParamAtribut
    End Structure
    Public ParamAtribut As TypeParamNaitiAtribut 'Параметры атрибутов и текста
    Public Structure MassivObrazecLinii
        Dim sX As Double
        Dim sY As Double
        Dim eX As Double
        Dim eY As Double
    End Structure
    ''' <summary>
    ''' The _Renamed suffix keeps this field's name apart from the MassivObrazecLinii structure,
    ''' since a type and a field in the same module cannot share a name.
    ''' </summary>
    Public MassivObrazecLinii_Renamed() As MassivObrazecLinii 'For Ramka PDF	* обрезанный рамки для CAD
    Public Structure ObrazecLinii
        Dim Name As String
        Dim Sloi As String
        Dim Cvet As String
        Dim Tip As String
        Dim Ves As String
    End Structure
    Public ObrazecLinii_Renamed As ObrazecLinii 'For Ramka PDF
    ''' <summary>
    ''' Value type with many fields, so an array element read into a local is a full copy, and
    ''' changes must be written back through the array index. The seven groups from NomerLista
    ''' through Izm share one layout: a value, a TypObjInStamp kind, a handle, block and attribute
    ''' names, style, height and table X and Y, with all but the kind held as text.
    ''' </summary>
    Public Structure ParametriLWPOLYLINE
        Dim ByLineNomer As String 'Line в выбранных polyline
        Dim ZadanieNomer As String 'Номер Задания
        Dim NameDoc As String
        Dim LayoutName As String
        Dim FormatLista As String
        Dim OrientaciaLista As String
        Dim RamkaLayerName As String
        Dim RamkaObject As String
        Dim SortMinCoordX As Double
        Dim SortMinCoordY As Double
        Dim CeloeMaxZnacX As Double
        Dim CeloeMaxZnacY As Double
        Dim CeloeMinZnacX As Double
        Dim CeloeMinZnacY As Double
        Dim CeloeRamkaDlina As Double
        Dim CeloeRamkaVisota As Double
        Dim MaxUgolTochkaX As Double
        Dim MaxUgolTochkaY As Double
        Dim MinUgolTochkaX As Double
        Dim MinUgolTochkaY As Double
        Dim PointX1 As Double
        Dim PointY1 As Double
        Dim PointX2 As Double
        Dim PointY2 As Double
        Dim PointX3 As Double
        Dim PointY3 As Double
        Dim PointX4 As Double
        Dim PointY4 As Double
        Dim RamkaDlina As Double
        Dim RamkaVisota As Double
        Dim ObjectHWND As String
        Dim ShtampForma As String
        Dim NameBlok As String
        Dim NameBlokU As String
        Dim EtoRamkaSPDSCSFull As String
        Dim Atribut1 As String
        Dim Atribut2 As String
        Dim Atribut3 As String
        Dim Atribut4 As String
        Dim Atribut5 As String
        Dim Atribut6 As String
        Dim Atribut7 As String
        Dim Atribut8 As String
        Dim Atribut9 As String
        Dim Atribut10 As String
        Dim NomerLista As String
        ''' <summary>
        ''' Defaults to None, the zero member, until assigned; the other Obj fields below behave the
        ''' same way.
        ''' </summary>
        Dim NomerListaObj As TypObjInStamp
        Dim NomerListaObjHWND As String
        Dim NomerListaNameBlock As String
        Dim NomerListaNameAtribut As String
        Dim NomerListaStil As String
        Dim NomerListaVisota As String
        Dim NomerListaTablX As String
        Dim NomerListaTablY As String
        Dim VsegoListov As String
        Dim VsegoListovObj As TypObjInStamp
        Dim VsegoListovObjHWND As String
        Dim VsegoListovNameBlock As String
        Dim VsegoListovNameAtribut As String
        Dim VsegoListovStil As String
        Dim VsegoListovVisota As String
        Dim VsegoListovTablX As String
        Dim VsegoListovTablY As String
        Dim Naimenovanie As String
        Dim NaimenovanieObj As TypObjInStamp
        Dim NaimenovanieObjHWND As String
        Dim NaimenovanieNameBlock As String
        Dim NaimenovanieNameAtribut As String
        Dim NaimenovanieStil As String
        Dim NaimenovanieVisota As String
        Dim NaimenovanieTablX As String
        Dim NaimenovanieTablY As String
        Dim Shifr As String
        Dim ShifrObj As TypObjInStamp
        Dim ShifrObjHWND As String
        Dim ShifrNameBlock As String
        Dim ShifrNameAtribut As String
        Dim ShifrStil As String
        Dim ShifrVisota As String
        Dim ShifrTablX As String
        Dim ShifrTablY As String
        Dim NomerStranici As String
        Dim NomerStraniciObj As TypObjInStamp
        Dim NomerStraniciObjHWND As String
        Dim NomerStraniciNameBlock As String
        Dim NomerStraniciNameAtribut As String
        Dim NomerStraniciStil As String
        Dim NomerStraniciVisota As String
        Dim NomerStraniciTablX As String
        Dim NomerStraniciTablY As String
        Dim Revizia As String
        Dim ReviziaObj As TypObjInStamp
        Dim ReviziaObjHWND As String
        Dim ReviziaNameBlock As String
        Dim ReviziaNameAtribut As String
        Dim ReviziaStil As String
        Dim ReviziaVisota As String
        Dim ReviziaTablX As String
        Dim ReviziaTablY As String
        Dim Izm As String
        Dim IzmObj As TypObjInStamp
        Dim IzmObjHWND As String
        Dim IzmNameBlock As String
        Dim IzmNameAtribut As String
        Dim IzmStil As String
        Dim IzmVisota As String
        Dim IzmTablX As String
        Dim IzmTablY As String
        Dim RamkaHWND As String
        Dim RamkaBlockHWND As String 'Если рамка SPDS
        Dim RamkaREVERSFORMATHWND As String 'Если рамка REVERSFORMAT
        Dim RamkaSPDSCSOFTHWND As String 'Если рамка SPDSCSOFT
        Dim RamkaTablicaHWND As String 'Если рамка TABLICA
        Dim OtstupSnizuRamki As String
        Dim MashtabRamki As Double
        Dim MashtabSPDSCSOFT As Double 'Масштаб SPDSCSOFT
        ''' <summary>
        ''' Uses TypObjStamp rather than TypObjInStamp like the per-field Obj members above, so
        ''' their numbers are not interchangeable.
        ''' </summary>
        Dim ShtampObject As TypObjStamp
        Dim ShtampHWND As String 'Если Штамп SPDS\TABLICA
        Dim ShtampTablNaprav As String 'Таблицы направления
        Dim NomerNameDoc As String
        Dim NomerVkladka As String
        Dim DrawingSave As String
        Dim DrawingFolder As String
        Dim DrawingFullPut As String
        Dim DrawingNameRashirenie As String
        Dim DrawingName As String
        Dim DrawingRashirenie As String
        Dim AtributBlockHWND As String
        Dim AtributNameBlock As String
        Dim AtributNameAtribut As String
    End Structure

End Module
