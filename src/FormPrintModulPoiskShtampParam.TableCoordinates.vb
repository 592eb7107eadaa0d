''' <summary>
''' Copies stored stamp settings into the shared ParamPoiskText structure, and reads block attribute
''' names and flags from the block settings form into the shared ParamAtribut arrays.
''' SubPoluchitKoordinatiShtampTablica picks one of six fixed stamp sets by name. It overwrites the
''' table-cell coordinates and enable flags of five table fields plus the Revizia and Izm entries,
''' and sets the table scan direction from a form checkbox. SubGetFormaParamBlockAtributi
''' reallocates the attribute arrays and refills them from setting controls, so code that reads
''' ParamAtribut depends on it having run first. Both routines use On Error Resume Next, so a
''' failing read leaves only that one target unchanged, or at its freshly allocated default, and the
''' rest still runs.
''' </summary>
Module FormPrintModulPoiskShtampParam
    ''' <summary>
    ''' Revizia settings for the Titul stamp: an enable flag, an X/Y pair and a RadX/RadY pair. They
    ''' are copied to ParamPoiskText.Revizia.CoordX, CoordY, CoordRadX and CoordRadY, not to the
    ''' CoordXTabl/CoordYTabl pair that the five table fields use.
    ''' </summary>
    Private CheckReviziaTitul As Boolean
    Private TextReviziaXTitul As Double
    Private TextReviziaYTitul As Double
    Private TextReviziaRadXTitul As Double
    Private TextReviziaRadYTitul As Double
    ''' <summary>
    ''' The Izm group mirrors the Revizia group field for field. Each later stamp suffix (Form3,
    ''' Form5, Form6, User1, User2) repeats the same ten fields.
    ''' </summary>
    Private CheckIzmTitul As Boolean
    Private TextIzmXTitul As Double
    Private TextIzmYTitul As Double
    Private TextIzmRadXTitul As Double
    Private TextIzmRadYTitul As Double
    ''' <summary>
    ''' The Form3 suffix is selected by the stamp name "Forma 3", and Form5 and Form6 by "Forma 5"
    ''' and "Forma 6". Titul, User1 and User2 match their suffixes exactly, so renaming a field set
    ''' does not change which string selects it.
    ''' </summary>
    Private CheckReviziaForm3 As Boolean
    Private TextReviziaXForm3 As Double
    Private TextReviziaYForm3 As Double
    Private TextReviziaRadXForm3 As Double
    Private TextReviziaRadYForm3 As Double
    Private CheckIzmForm3 As Boolean
    Private TextIzmXForm3 As Double
    Private TextIzmYForm3 As Double
    Private TextIzmRadXForm3 As Double
    Private TextIzmRadYForm3 As Double
    Private CheckReviziaForm5 As Boolean
    Private TextReviziaXForm5 As Double
    Private TextReviziaYForm5 As Double
    Private TextReviziaRadXForm5 As Double
    Private TextReviziaRadYForm5 As Double
    Private CheckIzmForm5 As Boolean
    Private TextIzmXForm5 As Double
    Private TextIzmYForm5 As Double
    Private TextIzmRadXForm5 As Double
    Private TextIzmRadYForm5 As Double
    Private CheckReviziaForm6 As Boolean
    Private TextReviziaXForm6 As Double
    Private TextReviziaYForm6 As Double
    Private TextReviziaRadXForm6 As Double
    Private TextReviziaRadYForm6 As Double
    Private CheckIzmForm6 As Boolean
    Private TextIzmXForm6 As Double
    Private TextIzmYForm6 As Double
    Private TextIzmRadXForm6 As Double
    Private TextIzmRadYForm6 As Double
    Private CheckReviziaUser1 As Boolean
    Private TextReviziaXUser1 As Double
    Private TextReviziaYUser1 As Double
    Private TextReviziaRadXUser1 As Double
    Private TextReviziaRadYUser1 As Double
    Private CheckIzmUser1 As Boolean
    Private TextIzmXUser1 As Double
    Private TextIzmYUser1 As Double
    Private TextIzmRadXUser1 As Double
    Private TextIzmRadYUser1 As Double
    Private CheckReviziaUser2 As Boolean
    Private TextReviziaXUser2 As Double
    Private TextReviziaYUser2 As Double
    Private TextReviziaRadXUser2 As Double
    Private TextReviziaRadYUser2 As Double
    Private CheckIzmUser2 As Boolean
    Private TextIzmXUser2 As Double
    Private TextIzmYUser2 As Double
    Private TextIzmRadXUser2 As Double
    Private TextIzmRadYUser2 As Double
    ''' <summary>
    ''' Table-cell settings: for each stamp and each of five fields (Shifr, NomerLista, VsegoListov,
    ''' Naimenovanie, NomerStranici) there is an enable flag plus X and Y. These go to TablCheck,
    ''' CoordXTabl and CoordYTabl of the matching ParamPoiskText member.
    ''' </summary>
    Private TablCheckShifrTitul As Boolean
    Private TablTextShifrXTitul As Double
    Private TablTextShifrYTitul As Double
    Private TablCheckNomerListaTitul As Boolean
    Private TablTextNomerListaXTitul As Double
    Private TablTextNomerListaYTitul As Double
    Private TablCheckVsegoListovTitul As Boolean
    Private TablTextVsegoListovXTitul As Double
    Private TablTextVsegoListovYTitul As Double
    Private TablCheckNaimenovanieTitul As Boolean
    Private TablTextNaimenovanieXTitul As Double
    Private TablTextNaimenovanieYTitul As Double
    Private TablCheckNomerStraniciTitul As Boolean
    Private TablTextNomerStraniciXTitul As Double
    Private TablTextNomerStraniciYTitul As Double
    Private TablCheckShifrForm3 As Boolean
    Private TablTextShifrXForm3 As Double
    Private TablTextShifrYForm3 As Double
    Private TablCheckNomerListaForm3 As Boolean
    Private TablTextNomerListaXForm3 As Double
    Private TablTextNomerListaYForm3 As Double
    Private TablCheckVsegoListovForm3 As Boolean
    Private TablTextVsegoListovXForm3 As Double
    Private TablTextVsegoListovYForm3 As Double
    Private TablCheckNaimenovanieForm3 As Boolean
    Private TablTextNaimenovanieXForm3 As Double
    Private TablTextNaimenovanieYForm3 As Double
    Private TablCheckNomerStraniciForm3 As Boolean
    Private TablTextNomerStraniciXForm3 As Double
    Private TablTextNomerStraniciYForm3 As Double
    Private TablCheckShifrForm5 As Boolean
    Private TablTextShifrXForm5 As Double
    Private TablTextShifrYForm5 As Double
    Private TablCheckNomerListaForm5 As Boolean
    Private TablTextNomerListaXForm5 As Double
    Private TablTextNomerListaYForm5 As Double
    Private TablCheckVsegoListovForm5 As Boolean
    Private TablTextVsegoListovXForm5 As Double
    Private TablTextVsegoListovYForm5 As Double
    Private TablCheckNaimenovanieForm5 As Boolean
    Private TablTextNaimenovanieXForm5 As Double
    Private TablTextNaimenovanieYForm5 As Double
    Private TablCheckNomerStraniciForm5 As Boolean
    Private TablTextNomerStraniciXForm5 As Double
    Private TablTextNomerStraniciYForm5 As Double
    Private TablCheckShifrForm6 As Boolean
    Private TablTextShifrXForm6 As Double
    Private TablTextShifrYForm6 As Double
    Private TablCheckNomerListaForm6 As Boolean
    Private TablTextNomerListaXForm6 As Double
    Private TablTextNomerListaYForm6 As Double
    Private TablCheckVsegoListovForm6 As Boolean
    Private TablTextVsegoListovXForm6 As Double
    Private TablTextVsegoListovYForm6 As Double
    Private TablCheckNaimenovanieForm6 As Boolean
    Private TablTextNaimenovanieXForm6 As Double
    Private TablTextNaimenovanieYForm6 As Double
    Private TablCheckNomerStraniciForm6 As Boolean
    Private TablTextNomerStraniciXForm6 As Double
    Private TablTextNomerStraniciYForm6 As Double
    Private TablCheckShifrUser1 As Boolean
    Private TablTextShifrXUser1 As Double
    Private TablTextShifrYUser1 As Double
    Private TablCheckNomerListaUser1 As Boolean
    Private TablTextNomerListaXUser1 As Double
    Private TablTextNomerListaYUser1 As Double
    Private TablCheckVsegoListovUser1 As Boolean
    Private TablTextVsegoListovXUser1 As Double
    Private TablTextVsegoListovYUser1 As Double
    Private TablCheckNaimenovanieUser1 As Boolean
    Private TablTextNaimenovanieXUser1 As Double
    Private TablTextNaimenovanieYUser1 As Double
    Private TablCheckNomerStraniciUser1 As Boolean
    Private TablTextNomerStraniciXUser1 As Double
    Private TablTextNomerStraniciYUser1 As Double
    Private TablCheckShifrUser2 As Boolean
    Private TablTextShifrXUser2 As Double
    Private TablTextShifrYUser2 As Double
    Private TablCheckNomerListaUser2 As Boolean
    Private TablTextNomerListaXUser2 As Double
    Private TablTextNomerListaYUser2 As Double
    Private TablCheckVsegoListovUser2 As Boolean
    Private TablTextVsegoListovXUser2 As Double
    Private TablTextVsegoListovYUser2 As Double
    Private TablCheckNaimenovanieUser2 As Boolean
    Private TablTextNaimenovanieXUser2 As Double
    Private TablTextNaimenovanieYUser2 As Double
    Private TablCheckNomerStraniciUser2 As Boolean
    Private TablTextNomerStraniciXUser2 As Double
    Private TablTextNomerStraniciYUser2 As Double
    ''' <summary>
    ''' Loads the saved settings of one stamp into ParamPoiskText. Stamp must equal one of six
    ''' literal names. Any other value matches no block, so every field entry keeps whatever an
    ''' earlier call or other code left there, while ShtampTablNaprav is still updated.
    ''' </summary>
    Public Sub SubPoluchitKoordinatiShtampTablica(ByVal Stamp As String)
        ' With Resume Next, an exception in one assignment skips only that assignment and the
        ' remaining fields are still copied, so a partial failure can leave values from this stamp
        ' mixed with older ones.
        On Error Resume Next
        ' The direction flag is set before and independently of the stamp choice: a checked box
        ' gives the string "0", an unchecked one "1".
        If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_IacheikaSnizuVerh.Value = True Then
            ParamPoiskText.ShtampTablNaprav = "0"
        Else
            ParamPoiskText.ShtampTablNaprav = "1"
        End If
        ' The six If blocks are separate rather than ElseIf, but the names all differ, so at most
        ' one block runs per call. Each block writes the same 25 targets: five table fields times
        ' three values (15) plus Revizia and Izm times five values (10).
        If Stamp = "Titul" Then
            ' Table fields take their cell position through CoordXTabl/CoordYTabl; their X/Y
            ' members are not touched here.
            ParamPoiskText.Shifr.TablCheck = TablCheckShifrTitul
            ParamPoiskText.Shifr.CoordXTabl = TablTextShifrXTitul
            ParamPoiskText.Shifr.CoordYTabl = TablTextShifrYTitul

            ParamPoiskText.NomerLista.TablCheck = TablCheckNomerListaTitul
            ParamPoiskText.NomerLista.CoordXTabl = TablTextNomerListaXTitul
            ParamPoiskText.NomerLista.CoordYTabl = TablTextNomerListaYTitul

            ParamPoiskText.VsegoListov.TablCheck = TablCheckVsegoListovTitul
            ParamPoiskText.VsegoListov.CoordXTabl = TablTextVsegoListovXTitul
            ParamPoiskText.VsegoListov.CoordYTabl = TablTextVsegoListovYTitul

            ParamPoiskText.Naimenovanie.TablCheck = TablCheckNaimenovanieTitul
            ParamPoiskText.Naimenovanie.CoordXTabl = TablTextNaimenovanieXTitul
            ParamPoiskText.Naimenovanie.CoordYTabl = TablTextNaimenovanieYTitul

            ParamPoiskText.NomerStranici.TablCheck = TablCheckNomerStraniciTitul
            ParamPoiskText.NomerStranici.CoordXTabl = TablTextNomerStraniciXTitul
            ParamPoiskText.NomerStranici.CoordYTabl = TablTextNomerStraniciYTitul

            ' Revizia and Izm reuse TablCheck for their enable flag but receive their position
            ' through CoordX/CoordY plus CoordRadX/CoordRadY. Code reading them must use those
            ' members, not CoordXTabl/CoordYTabl.
            ParamPoiskText.Revizia.TablCheck = CheckReviziaTitul
            ParamPoiskText.Revizia.CoordX = TextReviziaXTitul
            ParamPoiskText.Revizia.CoordY = TextReviziaYTitul
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXTitul
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYTitul

            ParamPoiskText.Izm.TablCheck = CheckIzmTitul
            ParamPoiskText.Izm.CoordX = TextIzmXTitul
            ParamPoiskText.Izm.CoordY = TextIzmYTitul
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXTitul
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYTitul
        End If
        ' The literal includes the space ("Forma 3"), and the caller must pass exactly this text
        ' for the Form3 fields to be copied.
        If Stamp = "Forma 3" Then
            ParamPoiskText.Shifr.TablCheck = TablCheckShifrForm3
            ParamPoiskText.Shifr.CoordXTabl = TablTextShifrXForm3
            ParamPoiskText.Shifr.CoordYTabl = TablTextShifrYForm3

            ParamPoiskText.NomerLista.TablCheck = TablCheckNomerListaForm3
            ParamPoiskText.NomerLista.CoordXTabl = TablTextNomerListaXForm3
            ParamPoiskText.NomerLista.CoordYTabl = TablTextNomerListaYForm3

            ParamPoiskText.VsegoListov.TablCheck = TablCheckVsegoListovForm3
            ParamPoiskText.VsegoListov.CoordXTabl = TablTextVsegoListovXForm3
            ParamPoiskText.VsegoListov.CoordYTabl = TablTextVsegoListovYForm3

            ParamPoiskText.Naimenovanie.TablCheck = TablCheckNaimenovanieForm3
            ParamPoiskText.Naimenovanie.CoordXTabl = TablTextNaimenovanieXForm3
            ParamPoiskText.Naimenovanie.CoordYTabl = TablTextNaimenovanieYForm3

            ParamPoiskText.NomerStranici.TablCheck = TablCheckNomerStraniciForm3
            ParamPoiskText.NomerStranici.CoordXTabl = TablTextNomerStraniciXForm3
            ParamPoiskText.NomerStranici.CoordYTabl = TablTextNomerStraniciYForm3

            ParamPoiskText.Revizia.TablCheck = CheckReviziaForm3
            ParamPoiskText.Revizia.CoordX = TextReviziaXForm3
            ParamPoiskText.Revizia.CoordY = TextReviziaYForm3
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXForm3
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYForm3

            ParamPoiskText.Izm.TablCheck = CheckIzmForm3
            ParamPoiskText.Izm.CoordX = TextIzmXForm3
            ParamPoiskText.Izm.CoordY = TextIzmYForm3
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXForm3
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYForm3
        End If
        ' Same mapping as above, with the Form5 field set selected by "Forma 5".
        If Stamp = "Forma 5" Then
            ParamPoiskText.Shifr.TablCheck = TablCheckShifrForm5
            ParamPoiskText.Shifr.CoordXTabl = TablTextShifrXForm5
            ParamPoiskText.Shifr.CoordYTabl = TablTextShifrYForm5

            ParamPoiskText.NomerLista.TablCheck = TablCheckNomerListaForm5
            ParamPoiskText.NomerLista.CoordXTabl = TablTextNomerListaXForm5
            ParamPoiskText.NomerLista.CoordYTabl = TablTextNomerListaYForm5

            ParamPoiskText.VsegoListov.TablCheck = TablCheckVsegoListovForm5
            ParamPoiskText.VsegoListov.CoordXTabl = TablTextVsegoListovXForm5
            ParamPoiskText.VsegoListov.CoordYTabl = TablTextVsegoListovYForm5

            ParamPoiskText.Naimenovanie.TablCheck = TablCheckNaimenovanieForm5
            ParamPoiskText.Naimenovanie.CoordXTabl = TablTextNaimenovanieXForm5
            ParamPoiskText.Naimenovanie.CoordYTabl = TablTextNaimenovanieYForm5

            ParamPoiskText.NomerStranici.TablCheck = TablCheckNomerStraniciForm5
            ParamPoiskText.NomerStranici.CoordXTabl = TablTextNomerStraniciXForm5
            ParamPoiskText.NomerStranici.CoordYTabl = TablTextNomerStraniciYForm5

            ParamPoiskText.Revizia.TablCheck = CheckReviziaForm5
            ParamPoiskText.Revizia.CoordX = TextReviziaXForm5
            ParamPoiskText.Revizia.CoordY = TextReviziaYForm5
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXForm5
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYForm5

            ParamPoiskText.Izm.TablCheck = CheckIzmForm5
            ParamPoiskText.Izm.CoordX = TextIzmXForm5
            ParamPoiskText.Izm.CoordY = TextIzmYForm5
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXForm5
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYForm5
        End If
        ' Same mapping, with the Form6 field set selected by "Forma 6".
        If Stamp = "Forma 6" Then
            ParamPoiskText.Shifr.TablCheck = TablCheckShifrForm6
            ParamPoiskText.Shifr.CoordXTabl = TablTextShifrXForm6
            ParamPoiskText.Shifr.CoordYTabl = TablTextShifrYForm6

            ParamPoiskText.NomerLista.TablCheck = TablCheckNomerListaForm6
            ParamPoiskText.NomerLista.CoordXTabl = TablTextNomerListaXForm6
            ParamPoiskText.NomerLista.CoordYTabl = TablTextNomerListaYForm6

            ParamPoiskText.VsegoListov.TablCheck = TablCheckVsegoListovForm6
            ParamPoiskText.VsegoListov.CoordXTabl = TablTextVsegoListovXForm6
            ParamPoiskText.VsegoListov.CoordYTabl = TablTextVsegoListovYForm6

            ParamPoiskText.Naimenovanie.TablCheck = TablCheckNaimenovanieForm6
            ParamPoiskText.Naimenovanie.CoordXTabl = TablTextNaimenovanieXForm6
            ParamPoiskText.Naimenovanie.CoordYTabl = TablTextNaimenovanieYForm6

            ParamPoiskText.NomerStranici.TablCheck = TablCheckNomerStraniciForm6
            ParamPoiskText.NomerStranici.CoordXTabl = TablTextNomerStraniciXForm6
            ParamPoiskText.NomerStranici.CoordYTabl = TablTextNomerStraniciYForm6

            ParamPoiskText.Revizia.TablCheck = CheckReviziaForm6
            ParamPoiskText.Revizia.CoordX = TextReviziaXForm6
            ParamPoiskText.Revizia.CoordY = TextReviziaYForm6
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXForm6
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYForm6

            ParamPoiskText.Izm.TablCheck = CheckIzmForm6
            ParamPoiskText.Izm.CoordX = TextIzmXForm6
            ParamPoiskText.Izm.CoordY = TextIzmYForm6
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXForm6
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYForm6
        End If
        ' User1 and User2 use exactly the same mapping. Adding another stamp needs a new field set
        ' above and a new block with its own literal name here.
        If Stamp = "User1" Then
            ParamPoiskText.Shifr.TablCheck = TablCheckShifrUser1
            ParamPoiskText.Shifr.CoordXTabl = TablTextShifrXUser1
            ParamPoiskText.Shifr.CoordYTabl = TablTextShifrYUser1

            ParamPoiskText.NomerLista.TablCheck = TablCheckNomerListaUser1
            ParamPoiskText.NomerLista.CoordXTabl = TablTextNomerListaXUser1
            ParamPoiskText.NomerLista.CoordYTabl = TablTextNomerListaYUser1

            ParamPoiskText.VsegoListov.TablCheck = TablCheckVsegoListovUser1
            ParamPoiskText.VsegoListov.CoordXTabl = TablTextVsegoListovXUser1
            ParamPoiskText.VsegoListov.CoordYTabl = TablTextVsegoListovYUser1

            ParamPoiskText.Naimenovanie.TablCheck = TablCheckNaimenovanieUser1
            ParamPoiskText.Naimenovanie.CoordXTabl = TablTextNaimenovanieXUser1
            ParamPoiskText.Naimenovanie.CoordYTabl = TablTextNaimenovanieYUser1

            ParamPoiskText.NomerStranici.TablCheck = TablCheckNomerStraniciUser1
            ParamPoiskText.NomerStranici.CoordXTabl = TablTextNomerStraniciXUser1
            ParamPoiskText.NomerStranici.CoordYTabl = TablTextNomerStraniciYUser1

            ParamPoiskText.Revizia.TablCheck = CheckReviziaUser1
            ParamPoiskText.Revizia.CoordX = TextReviziaXUser1
            ParamPoiskText.Revizia.CoordY = TextReviziaYUser1
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXUser1
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYUser1

            ParamPoiskText.Izm.TablCheck = CheckIzmUser1
            ParamPoiskText.Izm.CoordX = TextIzmXUser1
            ParamPoiskText.Izm.CoordY = TextIzmYUser1
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXUser1
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYUser1
        End If
        If Stamp = "User2" Then
            ParamPoiskText.Shifr.TablCheck = TablCheckShifrUser2
            ParamPoiskText.Shifr.CoordXTabl = TablTextShifrXUser2
            ParamPoiskText.Shifr.CoordYTabl = TablTextShifrYUser2

            ParamPoiskText.NomerLista.TablCheck = TablCheckNomerListaUser2
            ParamPoiskText.NomerLista.CoordXTabl = TablTextNomerListaXUser2
            ParamPoiskText.NomerLista.CoordYTabl = TablTextNomerListaYUser2

            ParamPoiskText.VsegoListov.TablCheck = TablCheckVsegoListovUser2
            ParamPoiskText.VsegoListov.CoordXTabl = TablTextVsegoListovXUser2
            ParamPoiskText.VsegoListov.CoordYTabl = TablTextVsegoListovYUser2

            ParamPoiskText.Naimenovanie.TablCheck = TablCheckNaimenovanieUser2
            ParamPoiskText.Naimenovanie.CoordXTabl = TablTextNaimenovanieXUser2
            ParamPoiskText.Naimenovanie.CoordYTabl = TablTextNaimenovanieYUser2

            ParamPoiskText.NomerStranici.TablCheck = TablCheckNomerStraniciUser2
            ParamPoiskText.NomerStranici.CoordXTabl = TablTextNomerStraniciXUser2
            ParamPoiskText.NomerStranici.CoordYTabl = TablTextNomerStraniciYUser2

            ParamPoiskText.Revizia.TablCheck = CheckReviziaUser2
            ParamPoiskText.Revizia.CoordX = TextReviziaXUser2
            ParamPoiskText.Revizia.CoordY = TextReviziaYUser2
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXUser2
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYUser2

            ParamPoiskText.Izm.TablCheck = CheckIzmUser2
            ParamPoiskText.Izm.CoordX = TextIzmXUser2
            ParamPoiskText.Izm.CoordY = TextIzmYUser2
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXUser2
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYUser2
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds ParamAtribut from ParamFormNastrShtampBlock.Settings. Each ReDim discards the
    ''' previous contents, so every call starts from default elements and re-reads all controls;
    ''' nothing from an earlier call is merged in.
    ''' </summary>
    Public Sub SubGetFormaParamBlockAtributi()
        On Error Resume Next
        ' An upper bound of 3 gives four elements, indices 0 to 3. Izm(6) gives seven elements (0
        ' to 6) and AtrDop(9) gives ten (0 to 9).
        ReDim ParamAtribut.Shifr(3)
        ReDim ParamAtribut.NomerLista(3)
        ReDim ParamAtribut.VsegoListov(3)
        ReDim ParamAtribut.Naimenovanie(3)
        ReDim ParamAtribut.NomerStranici(3)
        ReDim ParamAtribut.Revizia(3)
        ReDim ParamAtribut.Izm(6)
        ReDim ParamAtribut.AtrDop(9)
        ' Values come from the block settings form, not from the table settings form that
        ' SubPoluchitKoordinatiShtampTablica reads.
        With ModulParamControlsForm.ParamFormNastrShtampBlock.Settings
            ' Only element 0 of each group receives the Check flag. Elements 1 to 3 keep the
            ' default the ReDim gave them, so the group's enable state is read from index 0.
            ParamAtribut.Shifr(0).Check = .Check_Shifr.Value
            ' Control numbering runs opposite to the array index: Atribut4 goes to index 0 and
            ' Atribut1 to index 3, so index = 4 minus the control number (for example
            ' Text_ShifrAtribut3 to index 1). The same rule holds for NomerLista, VsegoListov,
            ' Naimenovanie, NomerStranici and Revizia.
            ParamAtribut.Shifr(0).AtrName = .Text_ShifrAtribut4.Value
            ParamAtribut.Shifr(1).AtrName = .Text_ShifrAtribut3.Value
            ParamAtribut.Shifr(2).AtrName = .Text_ShifrAtribut2.Value
            ParamAtribut.Shifr(3).AtrName = .Text_ShifrAtribut1.Value
            ParamAtribut.NomerLista(0).Check = .Check_NomerLista.Value
            ParamAtribut.NomerLista(0).AtrName = .Text_NomerListaAtribut4.Value
            ParamAtribut.NomerLista(1).AtrName = .Text_NomerListaAtribut3.Value
            ParamAtribut.NomerLista(2).AtrName = .Text_NomerListaAtribut2.Value
            ParamAtribut.NomerLista(3).AtrName = .Text_NomerListaAtribut1.Value
            ParamAtribut.VsegoListov(0).Check = .Check_VsegoListov.Value
            ParamAtribut.VsegoListov(0).AtrName = .Text_VsegoListovAtribut4.Value
            ParamAtribut.VsegoListov(1).AtrName = .Text_VsegoListovAtribut3.Value
            ParamAtribut.VsegoListov(2).AtrName = .Text_VsegoListovAtribut2.Value
            ParamAtribut.VsegoListov(3).AtrName = .Text_VsegoListovAtribut1.Value
            ParamAtribut.Naimenovanie(0).Check = .Check_Naimenovanie.Value
            ParamAtribut.Naimenovanie(0).AtrName = .Text_NaimenovanieAtribut4.Value
            ParamAtribut.Naimenovanie(1).AtrName = .Text_NaimenovanieAtribut3.Value
            ParamAtribut.Naimenovanie(2).AtrName = .Text_NaimenovanieAtribut2.Value
            ParamAtribut.Naimenovanie(3).AtrName = .Text_NaimenovanieAtribut1.Value
            ParamAtribut.NomerStranici(0).Check = .Check_NomerStranici.Value
            ParamAtribut.NomerStranici(0).AtrName = .Text_NomerStraniciAtribut4.Value
            ParamAtribut.NomerStranici(1).AtrName = .Text_NomerStraniciAtribut3.Value
            ParamAtribut.NomerStranici(2).AtrName = .Text_NomerStraniciAtribut2.Value
            ParamAtribut.NomerStranici(3).AtrName = .Text_NomerStraniciAtribut1.Value
            ParamAtribut.Revizia(0).Check = .Check_Revizia.Value
            ParamAtribut.Revizia(0).AtrName = .Text_ReviziaAtribut4.Value
            ParamAtribut.Revizia(1).AtrName = .Text_ReviziaAtribut3.Value
            ParamAtribut.Revizia(2).AtrName = .Text_ReviziaAtribut2.Value
            ParamAtribut.Revizia(3).AtrName = .Text_ReviziaAtribut1.Value
            ParamAtribut.Izm(0).Check = .Check_Izm.Value
            ' Izm has six names and uses the same reversed scheme with base 6: Text_IzmAtribut6
            ' goes to index 0 and Text_IzmAtribut1 to index 5, so index = 6 minus the control
            ' number.
            ParamAtribut.Izm(0).AtrName = .Text_IzmAtribut6.Value
            ParamAtribut.Izm(1).AtrName = .Text_IzmAtribut5.Value
            ParamAtribut.Izm(2).AtrName = .Text_IzmAtribut4.Value
            ParamAtribut.Izm(3).AtrName = .Text_IzmAtribut3.Value
            ParamAtribut.Izm(4).AtrName = .Text_IzmAtribut2.Value
            ParamAtribut.Izm(5).AtrName = .Text_IzmAtribut1.Value
            ' The two control families for extra attributes are numbered differently.
            ' Check_AtributN goes to index N-1 (Check_Atribut1 to 0, Check_Atribut10 to 9), while
            ' Text_ImiaAtributN goes to index N (Text_ImiaAtribut0 to 0). Keep this offset in mind
            ' when adding or renaming controls.
            ParamAtribut.AtrDop(0).Check = .Check_Atribut1.Value
            ParamAtribut.AtrDop(1).Check = .Check_Atribut2.Value
            ParamAtribut.AtrDop(2).Check = .Check_Atribut3.Value
            ParamAtribut.AtrDop(3).Check = .Check_Atribut4.Value
            ParamAtribut.AtrDop(4).Check = .Check_Atribut5.Value
            ParamAtribut.AtrDop(5).Check = .Check_Atribut6.Value
            ParamAtribut.AtrDop(6).Check = .Check_Atribut7.Value
            ParamAtribut.AtrDop(7).Check = .Check_Atribut8.Value
            ParamAtribut.AtrDop(8).Check = .Check_Atribut9.Value
            ParamAtribut.AtrDop(9).Check = .Check_Atribut10.Value
            ' Resulting pairing, for example: AtrDop(3) gets its flag from Check_Atribut4 and its
            ' name from Text_ImiaAtribut3, and AtrDop(9) pairs Check_Atribut10 with
            ' Text_ImiaAtribut9.
            ParamAtribut.AtrDop(0).AtrName = .Text_ImiaAtribut0.Value
            ParamAtribut.AtrDop(1).AtrName = .Text_ImiaAtribut1.Value
            ParamAtribut.AtrDop(2).AtrName = .Text_ImiaAtribut2.Value
            ParamAtribut.AtrDop(3).AtrName = .Text_ImiaAtribut3.Value
            ParamAtribut.AtrDop(4).AtrName = .Text_ImiaAtribut4.Value
            ParamAtribut.AtrDop(5).AtrName = .Text_ImiaAtribut5.Value
            ParamAtribut.AtrDop(6).AtrName = .Text_ImiaAtribut6.Value
            ParamAtribut.AtrDop(7).AtrName = .Text_ImiaAtribut7.Value
            ParamAtribut.AtrDop(8).AtrName = .Text_ImiaAtribut8.Value
            ParamAtribut.AtrDop(9).AtrName = .Text_ImiaAtribut9.Value
        End With
    End Sub
End Module
