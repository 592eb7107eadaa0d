''' <summary>
''' Holds the shared state for numbering: a cancel flag, an enum of number kinds, and integer column
''' indexes (NC...) used to address cells of the form's Tablica grid, such as NCGruppa, NCTypFormat
''' and NCLine read by the grouping code. UpdateTablNomera clears the flag and then starts
''' processing; PrervatNumerationProverka lets that processing check the flag.
''' </summary>
Module FormNumerationModul
    Public PrervatNumeration As Boolean

    ''' <summary>
    ''' Shows the interrupted message and returns True while the flag is set, so callers can stop.
    ''' On Error Resume Next makes a failing message still reach Return True.
    ''' </summary>
    Function PrervatNumerationProverka() As Boolean
        On Error Resume Next
        If PrervatNumeration Then
            MessageProcessPrervan()
            Return True
        Else
            Return False
        End If
    End Function

    Sub UpdateTablNomera(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next
        ' Cleared first so a cancel left over from an earlier run does not abort this one.
        PrervatNumeration = False
        NumerationAddSozdatNovii.StartObrabotkaNomerov(FormNumeration)
    End Sub

    Enum NumerationTypNomer
        List
        VsegoListov
        Stranica
    End Enum

    ''' <summary>
    ''' These column indexes all default to 0 until assigned, so an unset one addresses the first
    ''' column.
    ''' </summary>
    Public NCStrokaTabliciPrint1Tablica As Integer
    Public NCNameForma As Integer
    Public NCPoPoriadku As Integer
    Public NCGruppa As Integer
    Public NCTypFormat As Integer
    Public NCTypOldFormat As Integer
    Public NCTypNextFormat As Integer

    Public NCNameVkladka As Integer
    Public NCEstVtoriiListi As Integer
    Public NCCountVtorihListov As Integer
    Public NCLine As Integer
    Public NCLineNew As Integer
    Public NCLineCount As Integer

    Public NCListPoPoriadku As Integer
    Public NCListPerviNomer As Integer
    Public NCStranicaPoPoriadku As Integer
    Public NCVsegoPoPoriadku As Integer

    Public NCOldNomerList As Integer
    Public NCNewNomerList As Integer
    Public NCIzmenitNomerLista As Integer
    Public NCNomerListaStil As Integer
    Public NCNomerListaVisota As Integer
    Public NCHelpList As Integer

    Public NCOldNomerStranica As Integer
    Public NCNewNomerStranica As Integer
    Public NCIzmenitNomerStranici As Integer
    Public NCNomerStraniciStil As Integer
    Public NCNomerStraniciVisota As Integer
    Public NCHelpStranica As Integer

    Public NCOldNomerVsegoList As Integer
    Public NCNewNomerVsegoList As Integer
    Public NCIzmenitVsegoListov As Integer
    Public NCVsegoListovStil As Integer
    Public NCVsegoListovVisota As Integer

    Public NCPokazatRamku As Integer
End Module
