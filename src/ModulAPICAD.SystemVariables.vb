' Reads and writes host CAD system variables and manages named plot configurations. Each routine
' picks its branch from the shared brand code AppMarkaCAD and acts on either the shared
' ThisDrawing document or a document object passed in. Most routines run under On Error Resume
' Next, so a failing late-bound call is skipped and the routine returns its type's default: False,
' Nothing or 0. For brand code 4 most numeric setters convert the value to Integer before
' SetVariable, while other brands get the Short as passed. Some variables are skipped entirely for
' certain brand codes.
Imports System.Data.SqlTypes
Imports System.Windows.Forms.Design
Imports ClosedXML.Excel
Imports ClosedXML.Excel.CalcEngine
Imports DocumentFormat.OpenXml
Imports jalrorio.RSegment

Partial Module ModulAPICAD


#Region "Команда в строку подачи команд"

    ''' <summary>
    ''' Returns True only when the host reports it is not quiescent, meaning a command is still
    ''' running, and shows an error box first. Every other outcome returns False: an unknown state,
    ''' brand code 7, or a code 4 host with no version or no document.
    ''' </summary>
    Public Function GetActivRunCommandMessageBox() As Boolean
        On Error Resume Next

        ' A brand code of 0 returns False before any state object is requested.
        If AppMarkaCAD = 0 Then Return False

        'Проверка на активный запуск комманд
        Dim stAcad As Object
        ' Each brand exposes its state object through a different method name, so the branch picks
        ' the method. If a call fails, stAcad stays Nothing and the check below returns False.
        Select Case AppMarkaCAD
            Case 1 '"GstarCAD"
                stAcad = AppCAD.GetAcadState

            Case 2 'ZWCAD
                stAcad = AppCAD.GetState

            Case 5 'ZWCADP
                stAcad = AppCAD.GetZcadState

            Case 4 'GdCAD
                ' For brand 4 the version decides the method. Version 0 stops here, 2022 or later
                ' uses GetAcadState, and anything earlier uses GetGcadState.
                If AppCADVersia = 0 Then Return False
                If AppCADVersia >= 2022 Then
                    stAcad = AppCAD.GetAcadState
                    ' This branch also needs an open document. Without ThisDrawing the host is
                    ' reported as free even if a state object was obtained.
                    If ThisDrawing Is Nothing Then Return False
                Else
                    stAcad = AppCAD.GetGcadState
                End If

            Case 7 'IntelliCAD
                Return False

            Case Else 'AutoCAD 'BricsCAD
                stAcad = AppCAD.GetAcadState

        End Select

        If stAcad Is Nothing Then Return False
        ' IsQuiescent False means the host is busy. The message box is shown before True is
        ' returned, so callers only need to abort.
        If stAcad.IsQuiescent = False Then
            torvolio.TopMostMessageBox.Show(Lang_CadZaniatComanda, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        Return False

    End Function

#End Region

    ''' <summary>
    ''' Writes FILEDIA on the shared ThisDrawing and does nothing when there is no current document.
    ''' For brand code 4 the value is converted to Integer before it is written.
    ''' </summary>
    Public Sub SetVariableFILEDIA(ByVal FILEDIA As Short)
        On Error Resume Next
        If ThisDrawing Is Nothing Then Exit Sub
        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("FILEDIA", CInt(FILEDIA))
            Case Else
                ThisDrawing.SetVariable("FILEDIA", FILEDIA)
        End Select

    End Sub

    ''' <summary>
    ''' Same write as SetVariableFILEDIA but on the document passed in. It has no Nothing check, so
    ''' a missing document only leads to a skipped call under On Error Resume Next.
    ''' </summary>
    Public Sub SetVariableFILEDIAThisDrawing(ThisDraw As Object, ByVal FILEDIA As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4
                ThisDraw.SetVariable("FILEDIA", CInt(FILEDIA))
            Case Else
                ThisDraw.SetVariable("FILEDIA", FILEDIA)
        End Select

    End Sub

#Region "SECURELOAD = 0 - параметр отключает предупреждение безопасности при загрузке приложений"

    ''' <summary>
    ''' Writes SECURELOAD on the given document for every brand code except 2, 4 and 5.
    ''' </summary>
    Public Sub SetVariableSECURELOADThisDrawing(ThisDraw As Object, ByVal SECURELOAD As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 2 'ZWCAD 
                Exit Sub
            ' This arm is empty, so code 3 leaves the Select and reaches the SetVariable below,
            ' like any unlisted code.
            Case 3 'ZWCAD.OEM
            Case 4 'GdCAD
                Exit Sub
            Case 5 'ZWCADP
                Exit Sub
        End Select

        ThisDraw.SetVariable("SECURELOAD", SECURELOAD)

    End Sub

#End Region

    ''' <summary>
    ''' Returns MODEMACRO from ThisDrawing. If the read fails, the local is never assigned and
    ''' Nothing is returned.
    ''' </summary>
    Public Function GetVariableMODEMACRO() As String
        On Error Resume Next
        Dim MODEMACRO As String


        MODEMACRO = ThisDrawing.GetVariable("MODEMACRO")
        Return MODEMACRO

    End Function

    ''' <summary>
    ''' For brand code 4 the string goes through CStr before it is written; other brands get it
    ''' unchanged.
    ''' </summary>
    Public Sub SetVariableMODEMACRO(ByVal MODEMACRO As String)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("MODEMACRO", CStr(MODEMACRO))
            Case Else
                ThisDrawing.SetVariable("MODEMACRO", MODEMACRO)
        End Select

    End Sub

#Region "LAYOUTREGENCTL - для включения автоматической регенерации нового макетного пространства"

    ''' <summary>
    ''' Returns LAYOUTREGENCTL converted to String. If the read fails, the result is Nothing rather
    ''' than a number.
    ''' </summary>
    Public Function GetVariableLAYOUTREGENCTL() As String
        On Error Resume Next
        Dim LAYOUTREGENCTL As String


        LAYOUTREGENCTL = ThisDrawing.GetVariable("LAYOUTREGENCTL")
        Return LAYOUTREGENCTL

    End Function

    ''' <summary>
    ''' The setter takes a Short even though the getter returns a String. Brand code 4 gets it
    ''' converted to Integer.
    ''' </summary>
    Public Sub SetVariableLAYOUTREGENCTL(ByVal LAYOUTREGENCTL As Short)
        On Error Resume Next
        'http://help.zwsoft.com.cn/zwcad2018/chs/WebHelp/table_of_contents/5_Reference/DD_Command_reference/System_variables/L.htm

        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("LAYOUTREGENCTL", CInt(LAYOUTREGENCTL))
            Case Else
                ThisDrawing.SetVariable("LAYOUTREGENCTL", LAYOUTREGENCTL)
        End Select

    End Sub

#End Region

#Region "FONPRINT - обозначает необходимость печатать с фона"

    ''' <summary>
    ''' Maps True to 1 and False to 0 in BACKGROUNDPLOT. There is no On Error here, so a failing
    ''' SetVariable raises to the caller.
    ''' </summary>
    Public Sub SetVariableFONPRINT(ByVal FONPRINT As Boolean)
        Dim BACKGROUNDPLOT As Short

        If FONPRINT Then
            BACKGROUNDPLOT = 1
        Else
            BACKGROUNDPLOT = 0
        End If

        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("BACKGROUNDPLOT", CInt(BACKGROUNDPLOT))
            Case Else
                ThisDrawing.SetVariable("BACKGROUNDPLOT", BACKGROUNDPLOT)
        End Select
    End Sub

#End Region

#Region "FONPUBLISH - обозначает необходимость публикации с фона"

    ''' <summary>
    ''' Writes the same BACKGROUNDPLOT variable as SetVariableFONPRINT, with True mapped to 2 and
    ''' False to 0. The last of the two calls decides the value: SetVariableFONPRINT(True) followed
    ''' by SetVariableFONPUBLISH(False) leaves 0.
    ''' </summary>
    Public Sub SetVariableFONPUBLISH(ByVal FONPUBLISH As Boolean)

        Dim BACKGROUNDPLOT As Short

        If FONPUBLISH Then
            BACKGROUNDPLOT = 2
        Else
            BACKGROUNDPLOT = 0
        End If

        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("BACKGROUNDPLOT", CInt(BACKGROUNDPLOT))
            Case Else
                ThisDrawing.SetVariable("BACKGROUNDPLOT", BACKGROUNDPLOT)
        End Select
    End Sub

#End Region

#Region "AddSHX - добавляет неизвестные шрифты формы SHX в pdf"

	''' <summary>
	''' Writes PDFSHX as 1 or 0, and only for brand 1 at version 2016 or later and brand 2 at
	''' version 2020 or later. Brand codes 3 and 4, and any code not listed, write nothing. A
	''' failing write raises to the caller because there is no On Error.
	''' </summary>
	Public Sub SetVariableAddSHX(ByVal AddSHX As Boolean)

		Dim PDFSHX As Short

		' The Short is passed as is in both writing branches. Unlike other setters, no Integer
		' conversion is done for any brand.
		If AddSHX Then
			PDFSHX = 1
		Else
			PDFSHX = 0
		End If

		Select Case AppMarkaCAD
			Case 4
				Exit Sub

			Case 1 'GstarCAD
				'https://www.gstarcad.com.ua/uploads/2016/08/GstarCAD-2017%D0%9A%D0%BE%D0%BC%D0%B0%D0%BD%D0%B4%D1%8B-%D0%B8-%D1%81%D0%B8%D1%81%D1%82%D0%B5%D0%BC%D0%BD%D1%8B%D0%B5-%D0%BF%D0%B5%D1%80%D0%B5%D0%BC%D0%B5%D0%BD%D0%BD%D1%8B%D0%B5.pdf
				If AppCADVersia >= 2016 Then
					ThisDrawing.SetVariable("PDFSHX", PDFSHX)
				End If


			Case 2 'ZWCAD
				'http://zwdesktop.ru/Articles/ZWCAD_2018/Help_for_ZWCAD_2018_ENU/sysvars/SysVars_PDFSHX.htm
				'http://zwdesktop.ru/Articles/ZWCAD_2019/Help_for_ZWCAD_2019/sysvars/SysVars_PDFSHX.htm
				'http://zwdesktop.ru/Articles/ZWCAD_2020/Help_for_ZWCAD_2020/sysvars/SysVars_PDFSHX.htm
				If AppCADVersia >= 2020 Then
					ThisDrawing.SetVariable("PDFSHX", PDFSHX)
				End If


			Case 3    'ZWCAD.OEM

		End Select

	End Sub

#End Region

#Region "Прозрачность - Включена"

    ''' <summary>
    ''' Returns PLOTTRANSPARENCYOVERRIDE as a Short, or 0 if the read fails. A caller can store this
    ''' value and give it back to SetVariableProzrachnostTemp later.
    ''' </summary>
    Public Function GetVariableProzrachnost() As Short
        On Error Resume Next


        Dim Prozrachnost As Short
        Prozrachnost = ThisDrawing.GetVariable("PLOTTRANSPARENCYOVERRIDE")

        Return Prozrachnost
    End Function

    Public Sub SetVariableVklusitProzrachnost()
        On Error Resume Next

        ' The value 2 is always written here. Callers wanting another value use
        ' SetVariableProzrachnostTemp.
        Dim Prozrachnost As Short = 2

        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("PLOTTRANSPARENCYOVERRIDE", CInt(Prozrachnost))
            Case Else
                ThisDrawing.SetVariable("PLOTTRANSPARENCYOVERRIDE", Prozrachnost)
        End Select

    End Sub

#End Region

#Region "Прозрачность - Отключена"

    ''' <summary>
    ''' Writes any caller-supplied PLOTTRANSPARENCYOVERRIDE value. For brand code 4 it is converted
    ''' to Integer first.
    ''' </summary>
    Public Sub SetVariableProzrachnostTemp(ByVal Prozrachnost As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("PLOTTRANSPARENCYOVERRIDE", CInt(Prozrachnost))
            Case Else
                ThisDrawing.SetVariable("PLOTTRANSPARENCYOVERRIDE", Prozrachnost)
        End Select

    End Sub

#End Region

#Region "PDFIMPORTIMAGEPATH - Папка для сохранения картинок, извлеченных из PDF-файла"

    ''' <summary>
    ''' Works on ThisDrawing and skips only brand code 4. The document-parameter version also skips
    ''' brand code 7.
    ''' </summary>
    Public Sub SetVariablePDFIMPORTIMAGEPATH(ByVal PDFIMPORTIMAGEPATH As String)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 4
                Exit Sub
            Case Else
                ThisDrawing.SetVariable("PDFIMPORTIMAGEPATH", PDFIMPORTIMAGEPATH)
        End Select

    End Sub

#End Region

#Region "DGNIMPORTMODE - Режим импорта DGN-файла"

    ''' <summary>
    ''' Skips brand codes 4 and 5. The document-parameter version below additionally skips 2 and 7,
    ''' so the two routines do not cover the same brands.
    ''' </summary>
    Public Sub SetVariableDGNIMPORTMODE(ByVal DGNIMPORTMODE As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4, 5
                Exit Sub
            Case Else
                ThisDrawing.SetVariable("DGNIMPORTMODE", DGNIMPORTMODE)
        End Select

    End Sub

    ''' <summary>
    ''' Writes DGNIMPORTMODE on the passed document for every brand code except 2, 4, 5 and 7.
    ''' </summary>
    Public Sub SetVariableDGNIMPORTMODEThisDrawing(ThisDraw As Object, ByVal DGNIMPORTMODE As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 2, 4, 5, 7
                Exit Sub
            Case Else
                ThisDraw.SetVariable("DGNIMPORTMODE", DGNIMPORTMODE)
        End Select

    End Sub

#End Region

#Region "PDFIMPORTFILTER - Режимы фильтрации слоев PDF"

    ''' <summary>
    ''' Brand codes 4 and 7 are skipped. Every other code receives the Short unchanged.
    ''' </summary>
    Public Sub SetVariablePDFIMPORTFILTERThisDrawing(ThisDraw As Object, ByVal PDFIMPORTFILTER As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4, 7
                Exit Sub
            Case Else
                ThisDraw.SetVariable("PDFIMPORTFILTER", PDFIMPORTFILTER)
        End Select

    End Sub

#End Region

#Region "PDFIMPORTLAYERS - Режим импорта слоев PDF-файлов"

    ''' <summary>
    ''' Brand codes 4 and 7 are skipped. Every other code receives the Short unchanged.
    ''' </summary>
    Public Sub SetVariablePDFIMPORTLAYERSThisDrawing(ThisDraw As Object, ByVal PDFIMPORTLAYERS As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4, 7
                Exit Sub
            Case Else
                ThisDraw.SetVariable("PDFIMPORTLAYERS", PDFIMPORTLAYERS)
        End Select

    End Sub

#End Region

#Region "PDFIMPORTMODEL - Режим импорта 3D данных из PDF-файлов"

    ''' <summary>
    ''' Despite the region title, the variable written is PDFIMPORTMODE. Brand codes 4 and 7 are
    ''' skipped.
    ''' </summary>
    Public Sub SetVariablePDFIMPORTMODEThisDrawing(ThisDraw As Object, ByVal PDFIMPORTMODE As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4, 7
                Exit Sub
            Case Else
                ThisDraw.SetVariable("PDFIMPORTMODE", PDFIMPORTMODE)
        End Select

    End Sub

#End Region

#Region "PDFIMPORTIMAGEPATH - Режим импорта изображений - Извлечение изображений в папку"

    ''' <summary>
    ''' Brand codes 4 and 7 are skipped, and the path string is passed through unchanged.
    ''' </summary>
    Public Sub SetVariablePDFIMPORTIMAGEPATHThisDrawing(ByVal ThisDraw As Object, ByVal PDFIMPORTIMAGEPATH As String)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4, 7
                Exit Sub
            Case Else
                ThisDraw.SetVariable("PDFIMPORTIMAGEPATH", PDFIMPORTIMAGEPATH)
        End Select

    End Sub

#End Region

#Region "PEDITACCEPT - включения и выключения диалогового окна"

    ''' <summary>
    ''' Writes PEDITACCEPT on ThisDrawing, converting the value to Integer for brand code 4.
    ''' </summary>
    Public Sub SetVariablePEDITACCEPT(ByVal PEDITACCEPT As Short)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("PEDITACCEPT", CInt(PEDITACCEPT))
            Case Else
                ThisDrawing.SetVariable("PEDITACCEPT", PEDITACCEPT)
        End Select

    End Sub

    ''' <summary>
    ''' Same as SetVariablePEDITACCEPT but on the document passed in.
    ''' </summary>
    Public Sub SetVariablePEDITACCEPTThisDrawing(ByVal ThisDraw As Object, ByVal PEDITACCEPT As Short)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 4
                ThisDraw.SetVariable("PEDITACCEPT", CInt(PEDITACCEPT))
            Case Else
                ThisDraw.SetVariable("PEDITACCEPT", PEDITACCEPT)
        End Select

    End Sub

#End Region

#Region "DRAWORDERCTL - Для управления упорядочением изображений - проволочные модели"

    ''' <summary>
    ''' Returns DRAWORDERCTL, or 0 if the read fails.
    ''' </summary>
    Public Function GetVariableDRAWORDERCTL() As Short
        On Error Resume Next
        Dim DRAWORDERCTL As Short

        DRAWORDERCTL = ThisDrawing.GetVariable("DRAWORDERCTL")
        Return DRAWORDERCTL

    End Function

    ''' <summary>
    ''' For brand code 4 the value is converted to Integer before it is written.
    ''' </summary>
    Public Sub SetVariableDRAWORDERCTL(ByVal DRAWORDERCTL As Short)
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("DRAWORDERCTL", CInt(DRAWORDERCTL))
            Case Else
                ThisDrawing.SetVariable("DRAWORDERCTL", DRAWORDERCTL)
        End Select

    End Sub

#End Region

#Region "Плановка активного видового экрана"

    ''' <summary>
    ''' With ComStroka True, the text "Regen" is sent through SendCommand to the command line.
    ''' Otherwise the document's Regen method is called directly with argument 0.
    ''' </summary>
    Public Sub RegenActiveViewport(Optional ByVal ComStroka As Boolean = False)
        On Error Resume Next

        If ComStroka Then
            Dim sCommand As String = "Regen"
            SendCommand(sCommand)
        Else
            ThisDrawing.Regen(0)
        End If

    End Sub

#End Region


#Region "PlotConfigurationsCheckByName"

    ''' <summary>
    ''' Returns True only when ThisDrawing.PlotConfigurations has an item with this name.
    ''' </summary>
    Public Function PlotConfigurationsCheckByName(ByVal NamePC As String) As Boolean
        On Error Resume Next

        ' Clearing first makes sure Err.Number below reflects only the Item lookup and not an
        ' earlier suppressed error.
        Err.Clear()
        Dim PlotConfig As Object = Nothing
        PlotConfig = ThisDrawing.PlotConfigurations.Item(NamePC)

        ' A failed lookup leaves PlotConfig as Nothing, so any lookup error already gives False.
        ' The specific error code test adds a second route to the same result. Or evaluates both
        ' sides, which is harmless here because neither side has side effects.
        If PlotConfig Is Nothing Or Err.Number = -2145386476 Then
            ' The error is cleared so the caller does not inherit it in Err.
            Err.Clear()
            Return False
        End If

        Return True
    End Function

#End Region

    ''' <summary>
    ''' Every brand branch makes the same Add call. The result is the new configuration object, or
    ''' Nothing if Add fails, for example on a name that cannot be added.
    ''' </summary>
    Public Function PlotConfigurationsAddByName(ByVal PlotConfigName As String) As Object
        On Error Resume Next

        Dim NewPlotConfigurations As Object

        Select Case AppMarkaCAD
            Case 1 '"GstarCAD"            
                NewPlotConfigurations = ThisDrawing.PlotConfigurations.Add(PlotConfigName)

            Case 2, 3, 5 'ZWCAD, 'ZWCAD.OEM, 'ZWCADP 
                NewPlotConfigurations = ThisDrawing.PlotConfigurations.Add(PlotConfigName)

            Case 4 'GdCAD
                NewPlotConfigurations = ThisDrawing.PlotConfigurations.Add(PlotConfigName)

            Case Else 'AutoCAD 
                NewPlotConfigurations = ThisDrawing.PlotConfigurations.Add(PlotConfigName)

        End Select


        Return NewPlotConfigurations

    End Function

#Region "PlotConfigurationsGetByObjectHWND"

    ''' <summary>
    ''' Resolves a configuration from a handle string through GetObjectHWNDToObject. The result is
    ''' Nothing if that call fails.
    ''' </summary>
    Public Function PlotConfigurationsGetByObjectHWND(ByVal PlotConfigurationsHWND As String) As Object
        On Error Resume Next

        Dim obj As Object = GetObjectHWNDToObject(PlotConfigurationsHWND)
        Return obj
    End Function

#End Region

#Region "PlotConfigurationsGetByObjectID"

    ''' <summary>
    ''' Resolves a configuration from an ID string through GetObjectIdToObject. The result is
    ''' Nothing if that call fails.
    ''' </summary>
    Public Function PlotConfigurationsGetByObjectID(ByVal PlotConfigurationsID As String) As Object
        On Error Resume Next

        Dim obj As Object = GetObjectIdToObject(PlotConfigurationsID)
        Dim PlotConfig = obj
        Return PlotConfig

    End Function

#End Region

#Region "PlotConfigurationsRenameByName"

    ''' <summary>
    ''' The new name first goes through CpecSimvolZamenaCAD, and the converted text is what gets
    ''' stored. On success, OldName is overwritten with that stored name because it is ByRef, so the
    ''' caller's variable matches the drawing. It returns False when the old name is not found or
    ''' the rename raises.
    ''' </summary>
    Public Function PlotConfigurationsRenameByName(ByRef OldName As String, ByVal NewName As String) As Boolean
        On Error Resume Next

        Dim NewNamePlotConfigur As String = torvolio.API.CpecSimvolZamenaCAD(NewName)

        Select Case AppMarkaCAD
            Case 1 'GstarCAD
                Dim PlotConfigurations As Object

                PlotConfigurations = ThisDrawing.PlotConfigurations.Item(OldName)
                If Not PlotConfigurations Is Nothing Then
                    ' Clearing right before the assignment makes Err.Number report only whether
                    ' the rename itself failed, for example because the name is already taken.
                    Err.Clear()
                    PlotConfigurations.Name = NewNamePlotConfigur
                    If Err.Number <> 0 Then Return False
                    OldName = NewNamePlotConfigur
                    Return True
                End If

            Case 4 'GdCAD
                Dim PlotConfigurations As Object

                PlotConfigurations = ThisDrawing.PlotConfigurations.Item(OldName)
                If Not PlotConfigurations Is Nothing Then
                    Err.Clear()
                    PlotConfigurations.Name = NewNamePlotConfigur
                    If Err.Number <> 0 Then Return False
                    OldName = NewNamePlotConfigur
                    Return True
                End If

            Case Else
                Dim PlotConfigurations As Object

                PlotConfigurations = ThisDrawing.PlotConfigurations.Item(OldName)
                If Not PlotConfigurations Is Nothing Then
                    Err.Clear()
                    PlotConfigurations.Name = NewNamePlotConfigur
                    If Err.Number <> 0 Then Return False
                    OldName = NewNamePlotConfigur
                    Return True
                End If
        End Select


        ' Reached when no configuration with OldName exists in any branch; OldName is left
        ' unchanged.
        Return False
    End Function

#End Region

#Region "PlotConfigurationsDeleteByName"

    ''' <summary>
    ''' Returns True as soon as a configuration with the given name is found and Delete has been
    ''' called. Errors from Delete are suppressed and not checked. A name that is not found returns
    ''' False.
    ''' </summary>
    Public Function PlotConfigurationsDeleteByName(ByVal PlotConfigName As String) As Boolean
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 1 '"GstarCAD"        
                Dim PlotConfigurations As Object

                PlotConfigurations = ThisDrawing.PlotConfigurations.Item(PlotConfigName)
                If Not PlotConfigurations Is Nothing Then
                    PlotConfigurations.Delete()
                    Return True
                End If

            Case 2, 3, 5 'ZWCAD, 'ZWCAD.OEM, 'ZWCADP 
                Dim PlotConfigurations As Object

                PlotConfigurations = ThisDrawing.PlotConfigurations.Item(PlotConfigName)
                If Not PlotConfigurations Is Nothing Then
                    PlotConfigurations.Delete()
                    Return True
                End If

            Case 4 'GdCAD
                Dim PlotConfigurations As Object


                PlotConfigurations = ThisDrawing.PlotConfigurations.Item(PlotConfigName)
                If Not PlotConfigurations Is Nothing Then
                    PlotConfigurations.Delete()
                    Return True
                End If

            Case Else 'AutoCAD 
                Dim PlotConfigurations As Object

                PlotConfigurations = ThisDrawing.PlotConfigurations.Item(PlotConfigName)
                If Not PlotConfigurations Is Nothing Then
                    PlotConfigurations.Delete()
                    Return True
                End If

        End Select

        Return False

    End Function

#End Region

#Region "PlotGetPlotType"

    ''' <summary>
    ''' Reads Layout.PlotType from a late-bound layout object. It returns 0 if the layout is Nothing
    ''' or the property cannot be read.
    ''' </summary>
    Public Function PlotGetPlotType(ByVal Layout As Object) As Integer
        On Error Resume Next
        Dim PlotType As Integer

        PlotType = Layout.PlotType

        Return PlotType

    End Function

#End Region

End Module
