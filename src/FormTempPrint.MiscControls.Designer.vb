Partial Class FormTempPrint
    Inherits System.Windows.Forms.Form

    Public WithEvents Button_Save As Button
    Public WithEvents Group_PoiskReversObject As GroupBox
End Class
