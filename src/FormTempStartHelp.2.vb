' Lazily supplies one reusable instance through DefInstance, building a new form whenever the
' previous one is missing or disposed; Button1 closes it.
Partial Friend Class FormTempStartHelp

	Private Shared defaultInstance As FormTempStartHelp

	Public Shared ReadOnly Property DefInstance As FormTempStartHelp
		Get
			If defaultInstance Is Nothing OrElse defaultInstance.IsDisposed Then
				defaultInstance = New FormTempStartHelp()
			End If
			Return defaultInstance
		End Get
	End Property

	Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
		Me.Close()
	End Sub

End Class
