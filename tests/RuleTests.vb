''' <summary>
''' The rules that Parameters holds the entries to (job 8): what it refuses before anything is
''' sent to the card, what it writes back into the boxes, and the wait for a long trace.
''' </summary>
Public Class RuleTests
	''' <summary>
	''' Each case stops the run right after the card check with only its message, so nothing is set
	''' on the card; the other entries keep the defaults, such as gain 5 and divisor 50.
	''' </summary>
	<Theory>
	<InlineData("Points=7", "Incorrect number of points selected; use a value between 8 and 512,000.")>
	<InlineData("UserWaveform PointsData=0.5", "Incorrect number of points selected; use a value between 2 and 512,000.")>
	<InlineData("UserWaveform PointsData=1.5,0", "Trace Data includes an incorrect value (1.5); enter the correct data values.")>
	<InlineData("UserWaveform PointsData=0,-1.5", "Trace Data includes an incorrect value (-1.5); enter the correct data values.")>
	<InlineData("Points=400", "Incorrect frequency entered; use a value equal or below: 500.")>
	<InlineData("Offset=-12", "Gain/Offset values are larger than 16V; make the appropriate adjustments.")>
	<InlineData("ExternalClock ExtClkFreq=0.5", "Incorrect external clock frequency value entered; use a value between 1Hz and 10MHz.")>
	<InlineData("ExternalClock ExtClkDivisor=49", "Incorrect divisor value entered; use a value greater and equal to: 50.")>
	Public Sub RefusesAnEntryOutOfItsRange(ByVal Entries As String, ByVal Message As String)
		Dim window As New Window
		' Split breaks the entries at spaces, so one case can fill several boxes before RunProg.
		window.Run(Split(Entries & " RunProg"))
		Assert.Equal({"System.CardType 1 = 34951A", "MsgBox 34951A Example Program: " & Message}, window.Lines().Skip(2))
	End Sub

	<Fact>
	Public Sub WritesCorrectedEntriesBackIntoTheBoxes()
		Dim window As New Window
		' A refused cycle count stops the run, and the box is set to INF.
		window.Run("TraceCycles=255", "RunProg")
		Assert.Equal("MsgBox 34951A Example Program: Incorrect number of cycles entered; use a value between 1 and 254, or INF/0 (for continous).", window.Lines().Last)
		Assert.Equal("INF", window.Box("TraceCycles").Text)
		' A negative voltage is made positive and the run goes on; emptied Volt and Offset boxes
		' are sent as 0 and written back as 0.
		window.Run("Volt=-5", "RunProg", "Volt=", "Offset=", "RunProg")
		Assert.Equal({"MsgBox 34951A Example Program: No negative (-) values allowed for voltage levels; voltage value changed to positive.",
			"Source.Voltage.Gain 1001 = 5", "Source.Voltage.Offset 1001 = 0", "Source.Voltage.Gain 1001 = 0", "Source.Voltage.Offset 1001 = 0"},
			window.Lines().Where(Function(line) line Like "*oltage*"))
		Assert.Equal({"0", "0"}, {window.Box("Volt").Text, window.Box("Offset").Text})
	End Sub

	<Fact>
	Public Sub WaitsLongerForALongTrace()
		Dim window As New Window
		' Frequency=1 keeps 40000 points within the frequency rule; Skip(4) reaches the timing
		' message, shown before the trace is created, and the wait grows from 0 to 3200.
		window.Run("Points=40000", "Frequency=1", "RunProg")
		Assert.Equal({"MsgBox 34951A Example Program: Loading 40000 points into memory takes about: 2.2 seconds.", "Trace.CreateStandard 1 trace_name 40000 Agilent34951ATraceWaveformSinusoid"}, window.Lines().Skip(4).Take(2))
		Assert.Contains("System.WaitForOperationComplete 3200", window.Lines())
		Assert.Equal(JobTests.Done, window.Lines().Last)
	End Sub
End Class
