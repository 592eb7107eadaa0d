Module FormAboutModul

    Public Sub ShowAbout(FormRodit As Form)
        ' Any failing line is skipped, so the dialog still opens with that field left unfilled.
        On Error Resume Next
        Dim Form_About As FormTempAbout = New FormTempAbout
        Dim OpenForm As Boolean = False
        Select Case ActivLang
            Case "ru", "be"
                Form_About.Text = "О программе"
                Form_About.Text_Email.Text = EmailPrograma
                Form_About.TXT_Site.Text = SaitPrograma
            Case Else
                Form_About.Text = "About program"
                Form_About.Text_Email.Text = EmailPrograma
                Form_About.TXT_Site.Text = SaitPrograma
        End Select

        Form_About.TXT_Name.Text = NamePrograma
        Form_About.TXT_Versia.Text = VersionPrograma
        Form_About.TXT_AboutRUS.Text = NamePrograma & " © Петров Иван Сергеевич. Все права сохранены."
        Form_About.TXT_AboutENG.Text = NamePrograma & " © Ivan Petrov. All rights reserved."

        torvolio.FormControl.FormLocationCentr(FormRodit, Form_About)
        Form_About.ShowDialog(FormRodit)

    End Sub

End Module
