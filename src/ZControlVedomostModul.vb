''' <summary>
''' Collapses the three section controls of the form, leaving only the one whose name matches the
''' given control expanded. Each collapsed section has its panel hidden and its menu image reset
''' from its own button image.
''' </summary>
Module ZControlVedomostModul

    Sub CollapseAll(ByRef FormVedomost As FormTempVedomost, ByVal Contr As Control)
        ' Layout is suspended so the three changes are laid out once, at ResumeLayout.
        FormVedomost.TableLayout_Prav.SuspendLayout()
        ' Matching is by Name, so a control outside these three collapses all of them.
        If Contr.Name <> FormVedomost.Contr_VedomostName.Name Then
            FormVedomost.Contr_VedomostName.PanelVisible = False
            FormVedomost.Contr_VedomostName.Menu_Activ.Image = FormVedomost.Contr_VedomostName.Button_Image.Image
        End If
        If Contr.Name <> FormVedomost.Contr_VedomostZagolovok.Name Then
            FormVedomost.Contr_VedomostZagolovok.PanelVisible = False
            FormVedomost.Contr_VedomostZagolovok.Menu_Activ.Image = FormVedomost.Contr_VedomostZagolovok.Button_Image.Image
        End If
        If Contr.Name <> FormVedomost.Contr_VedomostStroki.Name Then
            FormVedomost.Contr_VedomostStroki.PanelVisible = False
            FormVedomost.Contr_VedomostStroki.Menu_Activ.Image = FormVedomost.Contr_VedomostStroki.Button_Image.Image
        End If
        FormVedomost.TableLayout_Prav.ResumeLayout()
    End Sub

End Module
