''' <summary>
''' Opens the IVIExample window as the program does, fills its boxes and clicks its buttons as a
''' person would, and reads and closes each message box that a click shows. The stand-in's lines
''' and the message boxes ("MsgBox caption: text") are read in the order they came.
''' </summary>
Public Class Window
	Public Form As New IVIExample
	Private Output As New StringWriter

	Public Sub New()
		Console.SetOut(Output)
		Form.Show()
		Application.DoEvents()
	End Sub

	Public Function Box(ByVal Name As String) As Control
		Return Form.Controls.Find(Name, True)(0)
	End Function

	''' <summary>Checks the radio button, or types the text into the box.</summary>
	Public Sub Fill(ByVal Name As String, Optional ByVal Text As String = Nothing)
		If TypeOf Box(Name) Is RadioButton Then
			CType(Box(Name), RadioButton).Checked = True
		Else
			Box(Name).Text = Text
		End If
	End Sub

	Public Sub Click(ByVal Name As String)
		Dim closer As New Timer With {.Interval = 50}
		AddHandler closer.Tick, AddressOf CloseMessageBox
		closer.Start()
		CType(Box(Name), Button).PerformClick()
		closer.Stop()
	End Sub

	Private Sub CloseMessageBox(ByVal sender As Object, ByVal e As EventArgs)
		For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
			If open.GetType.Name = "MessageBoxForm" Then
				Console.WriteLine("MsgBox " & open.Text & ": " & open.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open))
				open.Close()
			End If
		Next
	End Sub

	''' <summary>What was printed since the window opened, a line each.</summary>
	Public Function Lines() As String()
		Return Output.ToString.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
	End Function
End Class
