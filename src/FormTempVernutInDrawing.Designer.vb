<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempVernutInDrawing
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_VernutInDrawing As System.Windows.Forms.Button
    Public WithEvents Check_NomerLista As System.Windows.Forms.CheckBox
    Public WithEvents Check_Shifr As System.Windows.Forms.CheckBox
    Public WithEvents Check_VsegoListov As System.Windows.Forms.CheckBox
    Public WithEvents Check_Naimenovanie As System.Windows.Forms.CheckBox
    Public WithEvents Check_NomerStranici As System.Windows.Forms.CheckBox
    Public WithEvents Check_Revizia As System.Windows.Forms.CheckBox
    Public WithEvents Check_Izm As System.Windows.Forms.CheckBox
    Public WithEvents Check_NomerAutoSozdat As System.Windows.Forms.CheckBox
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Button_Default As System.Windows.Forms.Button
    'ïðè èçìåíåíèè â êîíñòðóêòîðå ôîðìû Windows Form
    'âíîñèòå èçìåíåíèÿ ñþäà, èñïîëüçóÿ ðåäàêòîð êîíñòðóêòîðà Windows Form.  
    'Íå èñïîëüçóéòå ðåäàêòîð êîäà äëÿ âíåñåíèÿ èçìåíåíèé.
    'Microsoft Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Private components As System.ComponentModel.IContainer
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempVernutInDrawing))
        Me.Button_VernutInDrawing = New System.Windows.Forms.Button()
        Me.Check_NomerAutoSozdat = New System.Windows.Forms.CheckBox()
        Me.Check_Izm = New System.Windows.Forms.CheckBox()
        Me.Check_Revizia = New System.Windows.Forms.CheckBox()
        Me.Check_NomerStranici = New System.Windows.Forms.CheckBox()
        Me.Check_Naimenovanie = New System.Windows.Forms.CheckBox()
        Me.Check_VsegoListov = New System.Windows.Forms.CheckBox()
        Me.Check_Shifr = New System.Windows.Forms.CheckBox()
        Me.Check_NomerLista = New System.Windows.Forms.CheckBox()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Check_Atribut1 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut2 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut3 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut4 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut5 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut6 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut7 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut8 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut9 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut10 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Button_VernutInDrawing
        '
        Me.Button_VernutInDrawing.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_VernutInDrawing.Location = New System.Drawing.Point(87, 369)
        Me.Button_VernutInDrawing.Name = "Button_VernutInDrawing"
        Me.Button_VernutInDrawing.Size = New System.Drawing.Size(160, 30)
        Me.Button_VernutInDrawing.TabIndex = 122
        Me.Button_VernutInDrawing.Text = "Вернуть в чертёж"
        Me.Button_VernutInDrawing.UseVisualStyleBackColor = True
        '
        'Check_NomerAutoSozdat
        '
        Me.Check_NomerAutoSozdat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_NomerAutoSozdat.AutoSize = True
        Me.Check_NomerAutoSozdat.Checked = True
        Me.Check_NomerAutoSozdat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerAutoSozdat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerAutoSozdat.Location = New System.Drawing.Point(7, 270)
        Me.Check_NomerAutoSozdat.Name = "Check_NomerAutoSozdat"
        Me.Check_NomerAutoSozdat.Size = New System.Drawing.Size(245, 17)
        Me.Check_NomerAutoSozdat.TabIndex = 125
        Me.Check_NomerAutoSozdat.Text = "Создавать объект MText, если объкта нет"
        '
        'Check_Izm
        '
        Me.Check_Izm.AutoSize = True
        Me.Check_Izm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Izm.Location = New System.Drawing.Point(7, 150)
        Me.Check_Izm.Name = "Check_Izm"
        Me.Check_Izm.Size = New System.Drawing.Size(44, 17)
        Me.Check_Izm.TabIndex = 124
        Me.Check_Izm.Text = "Изм"
        Me.Check_Izm.UseVisualStyleBackColor = True
        '
        'Check_Revizia
        '
        Me.Check_Revizia.AutoSize = True
        Me.Check_Revizia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Revizia.Location = New System.Drawing.Point(7, 127)
        Me.Check_Revizia.Name = "Check_Revizia"
        Me.Check_Revizia.Size = New System.Drawing.Size(67, 17)
        Me.Check_Revizia.TabIndex = 123
        Me.Check_Revizia.Text = "Ревизия"
        Me.Check_Revizia.UseVisualStyleBackColor = True
        '
        'Check_NomerStranici
        '
        Me.Check_NomerStranici.AutoSize = True
        Me.Check_NomerStranici.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStranici.Location = New System.Drawing.Point(7, 104)
        Me.Check_NomerStranici.Name = "Check_NomerStranici"
        Me.Check_NomerStranici.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStranici.TabIndex = 122
        Me.Check_NomerStranici.Text = "Номер страницы"
        Me.Check_NomerStranici.UseVisualStyleBackColor = True
        '
        'Check_Naimenovanie
        '
        Me.Check_Naimenovanie.AutoSize = True
        Me.Check_Naimenovanie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Naimenovanie.Location = New System.Drawing.Point(7, 81)
        Me.Check_Naimenovanie.Name = "Check_Naimenovanie"
        Me.Check_Naimenovanie.Size = New System.Drawing.Size(99, 17)
        Me.Check_Naimenovanie.TabIndex = 121
        Me.Check_Naimenovanie.Text = "Наименование"
        Me.Check_Naimenovanie.UseVisualStyleBackColor = True
        '
        'Check_VsegoListov
        '
        Me.Check_VsegoListov.AutoSize = True
        Me.Check_VsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListov.Location = New System.Drawing.Point(7, 58)
        Me.Check_VsegoListov.Name = "Check_VsegoListov"
        Me.Check_VsegoListov.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListov.TabIndex = 120
        Me.Check_VsegoListov.Text = "Всего листов"
        Me.Check_VsegoListov.UseVisualStyleBackColor = True
        '
        'Check_Shifr
        '
        Me.Check_Shifr.AutoSize = True
        Me.Check_Shifr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Shifr.Location = New System.Drawing.Point(7, 12)
        Me.Check_Shifr.Name = "Check_Shifr"
        Me.Check_Shifr.Size = New System.Drawing.Size(56, 17)
        Me.Check_Shifr.TabIndex = 119
        Me.Check_Shifr.Text = "Шифр"
        Me.Check_Shifr.UseVisualStyleBackColor = True
        '
        'Check_NomerLista
        '
        Me.Check_NomerLista.AutoSize = True
        Me.Check_NomerLista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerLista.Location = New System.Drawing.Point(7, 35)
        Me.Check_NomerLista.Name = "Check_NomerLista"
        Me.Check_NomerLista.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerLista.TabIndex = 118
        Me.Check_NomerLista.Text = "Номер листа"
        Me.Check_NomerLista.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(193, 319)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 6
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(22, 319)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 7
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Check_Atribut1
        '
        Me.Check_Atribut1.AutoSize = True
        Me.Check_Atribut1.Location = New System.Drawing.Point(227, 12)
        Me.Check_Atribut1.Name = "Check_Atribut1"
        Me.Check_Atribut1.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut1.TabIndex = 126
        Me.Check_Atribut1.Text = "Атрибут 1"
        Me.Check_Atribut1.UseVisualStyleBackColor = True
        '
        'Check_Atribut2
        '
        Me.Check_Atribut2.AutoSize = True
        Me.Check_Atribut2.Location = New System.Drawing.Point(227, 35)
        Me.Check_Atribut2.Name = "Check_Atribut2"
        Me.Check_Atribut2.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut2.TabIndex = 127
        Me.Check_Atribut2.Text = "Атрибут 2"
        Me.Check_Atribut2.UseVisualStyleBackColor = True
        '
        'Check_Atribut3
        '
        Me.Check_Atribut3.AutoSize = True
        Me.Check_Atribut3.Location = New System.Drawing.Point(227, 58)
        Me.Check_Atribut3.Name = "Check_Atribut3"
        Me.Check_Atribut3.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut3.TabIndex = 128
        Me.Check_Atribut3.Text = "Атрибут 3"
        Me.Check_Atribut3.UseVisualStyleBackColor = True
        '
        'Check_Atribut4
        '
        Me.Check_Atribut4.AutoSize = True
        Me.Check_Atribut4.Location = New System.Drawing.Point(227, 81)
        Me.Check_Atribut4.Name = "Check_Atribut4"
        Me.Check_Atribut4.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut4.TabIndex = 129
        Me.Check_Atribut4.Text = "Атрибут 4"
        Me.Check_Atribut4.UseVisualStyleBackColor = True
        '
        'Check_Atribut5
        '
        Me.Check_Atribut5.AutoSize = True
        Me.Check_Atribut5.Location = New System.Drawing.Point(227, 104)
        Me.Check_Atribut5.Name = "Check_Atribut5"
        Me.Check_Atribut5.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut5.TabIndex = 130
        Me.Check_Atribut5.Text = "Атрибут 5"
        Me.Check_Atribut5.UseVisualStyleBackColor = True
        '
        'Check_Atribut6
        '
        Me.Check_Atribut6.AutoSize = True
        Me.Check_Atribut6.Location = New System.Drawing.Point(227, 127)
        Me.Check_Atribut6.Name = "Check_Atribut6"
        Me.Check_Atribut6.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut6.TabIndex = 131
        Me.Check_Atribut6.Text = "Атрибут 6"
        Me.Check_Atribut6.UseVisualStyleBackColor = True
        '
        'Check_Atribut7
        '
        Me.Check_Atribut7.AutoSize = True
        Me.Check_Atribut7.Location = New System.Drawing.Point(227, 150)
        Me.Check_Atribut7.Name = "Check_Atribut7"
        Me.Check_Atribut7.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut7.TabIndex = 132
        Me.Check_Atribut7.Text = "Атрибут 7"
        Me.Check_Atribut7.UseVisualStyleBackColor = True
        '
        'Check_Atribut8
        '
        Me.Check_Atribut8.AutoSize = True
        Me.Check_Atribut8.Location = New System.Drawing.Point(227, 173)
        Me.Check_Atribut8.Name = "Check_Atribut8"
        Me.Check_Atribut8.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut8.TabIndex = 133
        Me.Check_Atribut8.Text = "Атрибут 8"
        Me.Check_Atribut8.UseVisualStyleBackColor = True
        '
        'Check_Atribut9
        '
        Me.Check_Atribut9.AutoSize = True
        Me.Check_Atribut9.Location = New System.Drawing.Point(227, 196)
        Me.Check_Atribut9.Name = "Check_Atribut9"
        Me.Check_Atribut9.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut9.TabIndex = 134
        Me.Check_Atribut9.Text = "Атрибут 9"
        Me.Check_Atribut9.UseVisualStyleBackColor = True
        '
        'Check_Atribut10
        '
        Me.Check_Atribut10.AutoSize = True
        Me.Check_Atribut10.Location = New System.Drawing.Point(227, 219)
        Me.Check_Atribut10.Name = "Check_Atribut10"
        Me.Check_Atribut10.Size = New System.Drawing.Size(84, 17)
        Me.Check_Atribut10.TabIndex = 135
        Me.Check_Atribut10.Text = "Атрибут 10"
        Me.Check_Atribut10.UseVisualStyleBackColor = True
        '
        'FormTempVernutInDrawing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 411)
        Me.Controls.Add(Me.Check_Atribut10)
        Me.Controls.Add(Me.Check_Atribut9)
        Me.Controls.Add(Me.Check_Atribut8)
        Me.Controls.Add(Me.Check_Atribut7)
        Me.Controls.Add(Me.Check_Atribut6)
        Me.Controls.Add(Me.Check_Atribut5)
        Me.Controls.Add(Me.Check_Atribut4)
        Me.Controls.Add(Me.Check_Atribut3)
        Me.Controls.Add(Me.Check_Atribut2)
        Me.Controls.Add(Me.Check_Atribut1)
        Me.Controls.Add(Me.Check_Izm)
        Me.Controls.Add(Me.Check_NomerAutoSozdat)
        Me.Controls.Add(Me.Check_Revizia)
        Me.Controls.Add(Me.Button_VernutInDrawing)
        Me.Controls.Add(Me.Check_NomerStranici)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Check_Naimenovanie)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Check_VsegoListov)
        Me.Controls.Add(Me.Check_NomerLista)
        Me.Controls.Add(Me.Check_Shifr)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempVernutInDrawing"
        Me.Text = "Вернуть из таблицы в чертёж"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Check_Atribut1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut4 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut6 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut7 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut8 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut9 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Atribut10 As System.Windows.Forms.CheckBox
End Class
