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
		' As when the program starts, no window of an earlier test is open.
		For Each earlier As IVIExample In Application.OpenForms.OfType(Of IVIExample).Where(Function(open) open IsNot Opened).ToList()
			earlier.Dispose()
		Next
		Form = If(Opened, New IVIExample)
		Form.Show()
		WaitUntilActive()
	End Sub

	''' <summary>
	''' Waits, as a person would before the next click, until the window manager has made the window
	''' the active one: when a message box closes, the program may call ActiveForm.Refresh() at once.
	''' </summary>
	Private Sub WaitUntilActive()
		Dim since As Date = Now
		Do Until System.Windows.Forms.Form.ActiveForm Is Form Or Now > since.AddSeconds(5)
			Application.DoEvents()
		Loop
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
		Using closer As New Timer With {.Interval = 50}
			AddHandler closer.Tick, AddressOf CloseMessageBox
			closer.Start()
			CType(Box(Name), Button).PerformClick()
		End Using
	End Sub

	''' <summary>The timer stops while a box is read and closed, so that it does not tick inside.</summary>
	Private Sub CloseMessageBox(ByVal sender As Object, ByVal e As EventArgs)
		CType(sender, Timer).Stop()
		For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
			If open.GetType.Name = "MessageBoxForm" Then
				Console.WriteLine("MsgBox " & open.Text & ": " & open.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open))
				open.Close()
				WaitUntilActive()
			End If
		Next
		CType(sender, Timer).Start()
	End Sub

	''' <summary>What was printed since the window opened, a line each.</summary>
	Public Function Lines() As String()
		Return Output.ToString.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
	End Function
End Class
