''' <summary>
''' Constants of the CAD type library (AutoCAD ActiveX values), for the late-bound calls.
''' </summary>
Public Module ModulAPICADEnum

    Public Enum AcPlotType
        acDisplay = 0
        acExtents = 1
        acLimits = 2
        acView = 3
        acWindow = 4
        acLayout = 5
    End Enum

    Public Enum AcPlotPaperUnits
        acInches = 0
        acMillimeters = 1
    End Enum

    Public Enum AcPlotScale
        acScaleToFit = 0
    End Enum

    Public Enum AcViewportScale
        acVpCustomScale = 1
    End Enum

    Public Enum AcGridLineType
        acHorzTop = 1
        acHorzInside = 2
        acHorzBottom = 4
        acVertLeft = 8
        acVertInside = 16
        acVertRight = 32
    End Enum

    ''' <summary>
    ''' Application.WindowState (AcWindowState), the same numbers as AppWindowState. acComp is the
    ''' restored (normal) window that follows acMax.
    ''' </summary>
    Public Enum CADEnum
        acMax = 3
        acComp = 1
    End Enum

End Module
