Partial Class FormTempPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Public WithEvents Mnu_Template As ToolStripMenuItem
    Public WithEvents Mnu_Option As ToolStripMenuItem
    Public WithEvents Mnu_Vedomost As ToolStripMenuItem
    Public WithEvents Mnu_Numeration As ToolStripMenuItem
    Public WithEvents Mnu_Atribut As ToolStripMenuItem
    Public WithEvents Mnu_PasteText As ToolStripMenuItem
    Public WithEvents Mnu_LineToFormat As ToolStripMenuItem
    Public WithEvents Mnu_RenameTab As ToolStripMenuItem
    Public WithEvents Mnu_CheckNomer As ToolStripMenuItem
    Public WithEvents Mnu_Instruments As ToolStripMenuItem
    Public WithEvents Mnu_ComSep1 As ToolStripSeparator
    Public WithEvents Mnu_OpenListFormat As ToolStripMenuItem
    Public WithEvents Mnu_SaveListFormat As ToolStripMenuItem
    Public WithEvents Mnu_ComSep2 As ToolStripSeparator
    Public WithEvents Mnu_SelWindow As ToolStripMenuItem
    Public WithEvents Mnu_SelAll As ToolStripMenuItem
    Public WithEvents Mnu_ComSep3 As ToolStripSeparator
    Public WithEvents Mnu_Print As ToolStripMenuItem
    Public WithEvents Mnu_PublishPrinter As ToolStripMenuItem
    Public WithEvents Mnu_PublishPDF As ToolStripMenuItem
    Public WithEvents Mnu_ComSep4 As ToolStripSeparator
    Public WithEvents Mnu_ExportExcel As ToolStripMenuItem
    Public WithEvents Mnu_ComSep5 As ToolStripSeparator
    Public WithEvents Mnu_VidelitRamki As ToolStripMenuItem
    Public WithEvents Mnu_NeVidelitRamki As ToolStripMenuItem
    Public WithEvents Mnu_ComSep6 As ToolStripSeparator
    Public WithEvents Mnu_VieportOFF As ToolStripMenuItem
    Public WithEvents Mnu_VieportON As ToolStripMenuItem
    Public WithEvents Mnu_ComSep7 As ToolStripSeparator
    Public WithEvents Mnu_Commands As ToolStripMenuItem
    Public WithEvents Mnu_Lang As ToolStripMenuItem
    Public WithEvents Mnu_About As ToolStripMenuItem
    Public WithEvents Mnu_Exit As ToolStripMenuItem
    Public WithEvents Menu_All As MenuStrip
    Public WithEvents ListBox_Sloi As CheckedListBox
    Public WithEvents Timer_AutoFolderPrint As System.Windows.Forms.Timer
End Class
