''' <summary>
''' Column indexes shared by the paper-size grid, the media description grid and the add-entry grid.
''' </summary>
Module EditFilePMPModul

    Public VersionPMP As Integer

    ''' <summary>
    ''' Columns of the paper-size grid (Tablica).
    ''' </summary>
    Public ColFormatNamePMP As Integer = 0
    Public ColFormatWidthPMP As Integer = 1
    Public ColFormatHeightPMP As Integer = 2
    Public ColMediaDescriptionNamePMP As Integer = 3
    Public ColBlockSizePMP As Integer = 4
    Public ColBlockDescriptionPMP As Integer = 5

    ''' <summary>
    ''' Columns of the description grid (TableDescription).
    ''' </summary>
    Public ColDescriptionNamePMP As Integer = 0
    Public ColDescriptionItemPMP As Integer = 1


    Public ColAddPMPName As Integer = 0
    Public ColAddPMPWidth As Integer = 1
    Public ColAddPMPHeight As Integer = 2
    Public ColAddPMPPole As Integer = 3
    Public ColAddPMPBlockSize As Integer = 4
    Public ColAddPMPBlockDescription As Integer = 5
    Public ColAddPMPNameDescription As Integer = 6



End Module
