Option Strict Off

Imports System.Drawing.Design
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Namespace torvolio
    ''' <summary>
    ''' Copies state from OldCtrl's control tree to NewCtrl's by child index, not by name, so both
    ''' trees must have the same layout.
    ''' </summary>
    Public Class ControlsClass
        Public Shared Sub ControlsCopyParam(ByVal OldCtrl As Control, ByVal NewCtrl As Control)
            ' A failed copy at one index, such as a cast when the two controls there differ in
            ' type, is skipped and the loop goes on.
            On Error Resume Next
            Dim j As Int32
            Dim ctrl1 As Object, ctrl2 As Object

            If NewCtrl IsNot Nothing And OldCtrl IsNot Nothing Then
                For j = 0 To NewCtrl.Controls.Count - 1
                    If j <= OldCtrl.Controls.Count - 1 And j <= NewCtrl.Controls.Count - 1 Then
                        ctrl1 = OldCtrl.Controls(j)
                        ctrl2 = NewCtrl.Controls(j)
                        ctrl2.Enabled = ctrl1.Enabled
                        If TypeOf ctrl2 Is ComboBox Then
                            ctrl2.Text = ctrl1.Text
                        End If
                        If TypeOf ctrl2 Is TextBox Then
                            ctrl2.Text = ctrl1.Text
                        End If
                        If TypeOf ctrl2 Is RadioButton Then
                            CType(ctrl2, RadioButton).Checked = CType(ctrl1, RadioButton).Checked
                        End If
                        If TypeOf ctrl2 Is System.Windows.Forms.CheckBox Then
                            CType(ctrl2, CheckBox).Checked = CType(ctrl1, CheckBox).Checked
                        End If
                        If TypeOf ctrl2 Is CheckedListBox Then
                            ' Items are matched by position, so both lists must hold the same
                            ' items in the same order.
                            For i As Integer = 0 To CType(ctrl2, CheckedListBox).Items.Count - 1
                                CType(ctrl2, CheckedListBox).SetItemChecked(i, CType(ctrl1, CheckedListBox).GetItemChecked(i))
                            Next
                        End If
                        If TypeOf ctrl2 Is System.Windows.Forms.NumericUpDown Then
                            CType(ctrl2, NumericUpDown).Value = CType(ctrl1, NumericUpDown).Value
                        End If

                        ' Recurses so that controls inside nested containers are copied too.
                        ControlsCopyParam(OldCtrl.Controls.Item(j), NewCtrl.Controls.Item(j))
                    End If
                Next
            End If

        End Sub
    End Class

End Namespace
