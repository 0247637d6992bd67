' The tests share one display and Console.Out, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the IVIExample window as the program does, fills its boxes and clicks its buttons as a
''' person would, and reads and closes each message box that a click shows. The stand-in's lines
''' and the message boxes ("MsgBox caption: text") are read in the order they came.
''' </summary>
Public Class Window
	Public Form As IVIExample
	Private Output As New StringWriter

	''' <summary>Shows a new window, or takes the one that the program opened.</summary>
	Public Sub New(Optional ByVal Opened As IVIExample = Nothing)
		Console.SetOut(Output)
		Form = If(Opened, New IVIExample)
		Form.Show()
		Application.DoEvents()
	End Sub

	Public Function Box(ByVal Name As String) As Control
		Return Form.Controls.Find(Name, True)(0)
	End Function

	''' <summary>Types "Name=Text" into the box, checks a radio button or clicks a button, in turn.</summary>
	Public Sub Run(ByVal ParamArray Actions() As String)
		For Each action As String In Actions
			If InStr(action, "=") <> 0 Then
				Box(Split(action, "=")(0)).Text = Split(action, "=", 2)(1)
			ElseIf TypeOf Box(action) Is RadioButton Then
				CType(Box(action), RadioButton).Checked = True
			Else
				Click(action)
			End If
		Next
	End Sub

	Private Sub Click(ByVal Name As String)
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
