' Wraps the CAD application held in AppCAD and the current document held in ThisDrawing, both
' module-wide state shared with the rest of ModulAPICAD, to activate windows and to find, create,
' open, save and close drawings. Lookups by full path rebuild each open document's path from its
' Path and Name, adjusted per AppMarkaCAD and AppCADVersia, and compare it with the caller's
' string. Some methods only return or act on a document, while DocActivate,
' DocSetThisDrawingAsActive and DocSaveAllDoc also reassign ThisDrawing, so later
' ThisDrawing-based calls work on whichever document was set last. Every method uses On Error
' Resume Next, so a failing step is skipped instead of raising.
Imports System.IO
Imports System.Runtime.InteropServices
Partial Module ModulAPICAD

    Public Sub SubActivateCAD()

        On Error Resume Next

        If AppCAD Is Nothing Then Exit Sub

        ' AppActivate finds the window by its caption text, so it depends on AppCAD.Caption
        ' matching the current title; DoEvents pumps pending messages before and after each
        ' attempt.
        Application.DoEvents()
        AppActivate(AppCAD.Caption)
        Application.DoEvents()

        ' The same activation is performed a second time, with the same message pumping around it.
        Application.DoEvents()
        AppActivate(AppCAD.Caption)
        Application.DoEvents()
        Application.DoEvents()


    End Sub
    Public Function WindowCADGetState() As Integer

        On Error Resume Next

        ' Returns the raw WindowState value of the application; if reading it fails, the result
        ' stays 0.
        WindowCADGetState = ThisDrawing.Application.WindowState

    End Function
    Public Sub WindowState(ByVal StateWindow As Integer)

        On Error Resume Next

        Dim WindowStates As Integer
        WindowStates = ThisDrawing.Application.WindowState
        ' Returns at once when the window is already in the requested state, so no waiting
        ' happens.
        If WindowStates = StateWindow Then Exit Sub

        ' When AppMarkaCAD is 7 the state is not written, but the polling below still runs.
        Select Case AppMarkaCAD
            Case 7
            Case Else
                ThisDrawing.Application.WindowState = StateWindow
        End Select

        ' Polls once per second up to 10 times: with i = 10, the loop exits when the state matches
        ' or after the tenth check, so the caller can be blocked for about 10 seconds and the
        ' state may still differ on return.
        Dim i, Iter As Integer
        i = 10
        Iter = 0
        Do
            Threading.Thread.Sleep(1000)
            Application.DoEvents()
            WindowStates = ThisDrawing.Application.WindowState
            Iter += 1
        Loop Until WindowStates = StateWindow Or Iter >= i

    End Sub
    Public Function DocChekOpenDocuments() As Boolean

        On Error Resume Next

        ' False when there is no application object or when no document is open.
        If AppCAD Is Nothing Then Return False

        If AppCAD.Documents.Count = 0 Then Return False

        Return True

    End Function
    Public Function DocChekOpenDocumentsByPath(ByVal ProverkaFileFullPath As String) As Boolean

        On Error Resume Next

        If AppCAD Is Nothing Then Return False

        If AppCAD.Documents.Count > 0 Then
            For Each Doc In AppCAD.Documents
                Dim DocPath As String = Doc.Path
                Dim name As String = Doc.Name

                Dim FilePutDocAppCAD As String
                ' Each document's full path is built as Path plus Name, then adjusted per
                ' AppMarkaCAD before the exact string comparison with ProverkaFileFullPath.
                FilePutDocAppCAD = Path.Combine(DocPath, name)

                Select Case AppMarkaCAD
                    Case 1
                        FilePutDocAppCAD = FilePutDocAppCAD
                    Case 2
                        ' For AppMarkaCAD 2 below version 100, Doc.Path alone is compared, without
                        ' Name appended.
                        If AppCADVersia < 100 Then
                            DocPath = Doc.Path
                            FilePutDocAppCAD = DocPath
                        Else
                            FilePutDocAppCAD = FilePutDocAppCAD
                        End If
                    Case 5
                        FilePutDocAppCAD = FilePutDocAppCAD
                    Case 3
                        ' For AppMarkaCAD 3 a trailing backslash is trimmed before combining:
                        ' C:\Work\ with a.dwg gives C:\Work\a.dwg.
                        DocPath = DocPath.TrimEnd("\")
                        FilePutDocAppCAD = Path.Combine(DocPath, name)
                    Case 4
                        FilePutDocAppCAD = FilePutDocAppCAD
                    Case 7
                        FilePutDocAppCAD = FilePutDocAppCAD
                    Case 8
                        FilePutDocAppCAD = FilePutDocAppCAD
                    Case Else
                        FilePutDocAppCAD = FilePutDocAppCAD
                End Select
                If ProverkaFileFullPath = FilePutDocAppCAD Then
                    Return True
                End If
            Next
        End If

        Return False

    End Function
    Public Function DocAddDocument()

        On Error Resume Next

        If AppCAD Is Nothing Then Return Nothing

        ' Creates a new document through Documents.Add with no template and returns it untyped;
        ' Nothing when AppCAD is missing. ThisDrawing is not changed.
        DocAddDocument = AppCAD.Application.Documents.add

    End Function
    Public Function DocAddDocumentByNameFileDWT(ByVal NameFileDWT As String)

        On Error Resume Next

        If AppCAD Is Nothing Then Return Nothing

        ' Same as DocAddDocument, but passes NameFileDWT to Add as its argument.
        DocAddDocumentByNameFileDWT = AppCAD.Application.Documents.add(NameFileDWT)

    End Function
    Public Sub DocSetThisDrawingAsActive()

        On Error Resume Next

        ' DocAddDocument and DocOpenByFullPath leave ThisDrawing unchanged, so this is how a newly
        ' active document becomes the target of the ThisDrawing-based methods.
        ThisDrawing = AppCAD.ActiveDocument

    End Sub
    Public Sub DocActivateThisDrawing()

        On Error Resume Next

        ThisDrawing.Activate()

    End Sub
    Public Sub DocSetActivateByObject(ByVal Doc As Object)

        On Error Resume Next

        If AppCAD Is Nothing Then Exit Sub

        If AppCAD.Documents.Count = 0 Then Exit Sub

        ' Activates the given document without touching ThisDrawing.
        Doc.Activate()

    End Sub
    Public Function DocActivate(ByVal DrawingFullPut As String) As Boolean

        On Error Resume Next

        ' Finds the open document whose rebuilt full path equals DrawingFullPut, makes it
        ' ThisDrawing, activates it and returns True; False when none matches.
        For Each Doc In AppCAD.Documents

            Dim DocName As String = Doc.Name
            Dim DocPath As String = Doc.Path

            Dim DrawingFullPutNow As String

            Select Case AppMarkaCAD
                Case 1
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 2
                    ' For AppMarkaCAD 2 below version 100, a Path that contains .dwg or .dxf is
                    ' first cut to its folder, so C:\Work\a.dwg becomes C:\Work before Name is
                    ' appended again; the Contains check is case-sensitive.
                    If AppCADVersia < 100 Then
                        If DocPath.Contains(".dwg") = True Or DocPath.Contains(".dxf") = True Then
                            DocPath = Path.GetDirectoryName(DocPath)
                        End If
                    End If
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 5
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 3
                    DocPath = DocPath.TrimEnd("\")
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 4
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 7
                    DocPath = DocPath
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 8
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case Else
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
            End Select

            If DrawingFullPutNow = DrawingFullPut Then
                ThisDrawing = Doc
                ThisDrawing.Activate()
                Application.DoEvents()
                Return True
            End If

        Next

        Return False

    End Function
    Public Function DocGetObjActiveDocument()

        On Error Resume Next

        If AppCAD Is Nothing Then Return Nothing

        If AppCAD.Documents.Count = 0 Then Return Nothing

        DocGetObjActiveDocument = AppCAD.ActiveDocument

    End Function
    Public Function DocGetHWND() As String

        On Error Resume Next

        ' Returns ThisDrawing's window handle converted to String; DocGetDocumentByHWND compares
        ' against this same string form.
        DocGetHWND = ThisDrawing.HWND

    End Function
    Public Function DocGetDocumentByHWND(ByVal HWND As String)

        On Error Resume Next

        ' Returns the first document whose handle string equals HWND, or Nothing when none does.
        For Each Doc In AppCAD.Documents
            Dim woId As String = Doc.HWND
            If woId = HWND Then Return Doc
        Next

        Return Nothing

    End Function
    Public Function GetAppDocument(ByVal DrawingFullPut As String)

        On Error Resume Next

        ' Uses the same path rebuilding as DocActivate, but only returns the matching document and
        ' leaves ThisDrawing as it was.
        For Each Doc In AppCAD.Documents

            Dim DocName As String = Doc.Name
            Dim DocPath As String = Doc.Path

            Dim DrawingFullPutNow As String = ""

            Select Case AppMarkaCAD
                Case 1
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 2
                    If AppCADVersia < 100 Then
                        If DocPath.Contains(".dwg") = True Or DocPath.Contains(".dxf") = True Then
                            DocPath = Path.GetDirectoryName(DocPath)
                            DrawingFullPutNow = Path.Combine(DocPath, DocName)
                        End If
                    Else
                        DrawingFullPutNow = Path.Combine(DocPath, DocName)
                    End If
                Case 5
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 3
                    DocPath = DocPath.TrimEnd("\")
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 4
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 7
                    DocPath = DocPath
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case 8
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
                Case Else
                    DrawingFullPutNow = Path.Combine(DocPath, DocName)
            End Select

            If DrawingFullPutNow = DrawingFullPut Then
                Return Doc
            End If

        Next

        Return Nothing

    End Function
    Public Function DocGetFolder() As String

        On Error Resume Next

        ' Returns ThisDrawing's folder; for AppMarkaCAD 2 below version 100 a path holding .dwg or
        ' .dxf is cut to its directory, and for AppMarkaCAD 3 a trailing backslash is trimmed.
        DocGetFolder = ThisDrawing.Path

        Select Case AppMarkaCAD
            Case 1
                DocGetFolder = DocGetFolder
            Case 2
                If AppCADVersia < 100 Then
                    If DocGetFolder.Contains(".dwg") = True Or DocGetFolder.Contains(".dxf") = True Then
                        DocGetFolder = Path.GetDirectoryName(DocGetFolder)
                    End If
                Else
                    DocGetFolder = DocGetFolder
                End If
            Case 5
                DocGetFolder = DocGetFolder
            Case 3
                DocGetFolder = DocGetFolder.TrimEnd("\")
            Case Else
                DocGetFolder = DocGetFolder
        End Select

    End Function
    Public Function DocGetName() As String

        On Error Resume Next
        ' Name without extension: a.dwg gives a.
        DocGetName = Path.GetFileNameWithoutExtension(ThisDrawing.Name)

    End Function
    Public Function DocGetDrawingNameRashirenie() As String

        On Error Resume Next

        ' Every AppMarkaCAD value takes Case Else, so the name is returned with its extension.
        Select Case AppMarkaCAD
            Case Else
                DocGetDrawingNameRashirenie = ThisDrawing.Name
        End Select

    End Function
    Public Function DocGetFullPut() As String

        On Error Resume Next

        Dim DocPath As String = ThisDrawing.Path
        Dim Name As String = ThisDrawing.Name

        ' Builds ThisDrawing's full path by the same per-AppMarkaCAD rules that
        ' DocChekOpenDocumentsByPath applies to each open document, so the two results agree for
        ' the same drawing.
        DocGetFullPut = Path.Combine(DocPath, Name)

        Select Case AppMarkaCAD
            Case 1
                DocGetFullPut = DocGetFullPut
            Case 2
                If AppCADVersia < 100 Then
                    DocPath = ThisDrawing.Path
                    DocGetFullPut = DocPath
                Else
                    DocGetFullPut = DocGetFullPut
                End If
            Case 5
                DocGetFullPut = DocGetFullPut
            Case 3
                DocPath = DocPath.TrimEnd("\")
                DocGetFullPut = Path.Combine(DocPath, Name)
            Case 4
                DocGetFullPut = DocGetFullPut
            Case 7
                DocGetFullPut = DocGetFullPut
            Case 8
                DocGetFullPut = DocGetFullPut
            Case Else
                DocGetFullPut = DocGetFullPut
        End Select

    End Function
    Public Function DocGetSaveActiveDoc() As String

        On Error Resume Next

        ' Returns the DWGTITLED system variable of ThisDrawing, converted to String.
        DocGetSaveActiveDoc = ThisDrawing.GetVariable("DWGTITLED")

    End Function
    Public Function DocImportFile(ByVal PolniiPutFaila As String, ByVal InsertPoint As Double(), ByVal ScaleFactor As Double)

        On Error Resume Next

        If AppCAD Is Nothing Then Return Nothing

        If AppCAD.Documents.Count = 0 Then Return Nothing

        ' Imports into ThisDrawing, which need not be the active document, at InsertPoint with
        ' ScaleFactor, and returns whatever Import returns.
        DocImportFile = ThisDrawing.Import(PolniiPutFaila, InsertPoint, ScaleFactor)


    End Function
    Public Sub DocOpenByFullPath(ByVal PolniiPutFaila As String)

        On Error Resume Next

        If AppCAD Is Nothing Then Exit Sub

        ' Opens the file without returning the document or updating ThisDrawing.
        AppCAD.Application.Documents.Open(PolniiPutFaila)

    End Sub
    Public Sub DocSaveActiveDoc()

        On Error Resume Next

        ' Saves ThisDrawing, which need not be the active document.
        If AppCAD.Documents.Count > 0 Then ThisDrawing.save

    End Sub
    Public Sub DocSaveAllDoc()

        On Error Resume Next

        If AppCAD.Documents.Count > 0 Then

            ' ThisDrawing is reassigned for each document, so after the loop it refers to the last
            ' document in the collection rather than the one set before the call.
            For Each Document In AppCAD.Documents
                ThisDrawing = Document
                ThisDrawing.save
            Next

        End If

    End Sub
    Public Sub DocSaveAs(ByVal PutNameFile As String, ByVal SaveAsVersia As String)

        On Error Resume Next

        Select Case AppMarkaCAD
            Case 4
                ' For AppMarkaCAD 4 from version 2025 the SaveAs method is called; earlier
                ' versions get a command-line string with the path in double quotes, and
                ' SaveAsVersia is not used in that branch.
                If AppCADVersia >= 2025 Then
                    ThisDrawing.Saveas(PutNameFile, SaveAsVersia)
                Else
                    Dim SendCommandCAD As String = "_saveas  " & Chr(34) & PutNameFile & Chr(34) 'чтобы путь сохранения срабатывал мгновенно наличие доп пробела между _saveas  " 
                    SendCommand(SendCommandCAD)
                End If
            Case Else
                ThisDrawing.Saveas(PutNameFile, SaveAsVersia)
        End Select

    End Sub

    Public Sub DocCloseActiveDoc(ByVal SaveDoc As Boolean)

        On Error Resume Next

        If AppCAD Is Nothing Then Exit Sub

        If AppCAD.Documents.Count = 0 Then Exit Sub

        ' Closes ThisDrawing, passing SaveDoc through; ThisDrawing is not reassigned here.
        ThisDrawing.Close(SaveDoc)

    End Sub

End Module
