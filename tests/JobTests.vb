''' <summary>
''' One test for each job of the IVIExample window (../shared/jobs.md), through the window and the
''' stand-in in stubs/; the jobs that end the program run in a child process (Child).
''' </summary>
Public Class JobTests
	''' <summary>
	''' The line that Window records for the message box a completed run shows; tests count it, or
	''' look for it last, to tell that a run went all the way through.
	''' </summary>
	Public Const Done As String = "MsgBox 34951A Example Program: Trace Downloaded and excuted!"

	''' <summary>
	''' Splits Names at spaces and joins back only the names whose box is Visible, so the result
	''' keeps the order of Names and is empty when none shows.
	''' </summary>
	Private Function Shown(ByVal window As Window, ByVal Names As String) As String
		Return Join(Split(Names).Where(Function(name) window.Box(name).Visible).ToArray())
	End Function

	''' <summary>Runs the actions in a child process and returns its output; End exits with 0.</summary>
	Private Function RunChild(ByVal ParamArray Actions() As String) As String
		' Runs the test assembly under mono so that Child.Main starts; the actions are joined with
		' spaces, so no action may hold a space.
		Dim child As Process = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(Child).Assembly.CodeBase).LocalPath & """ " & Join(Actions)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
		' Reading to the end before WaitForExit keeps the child from blocking on a full output
		' pipe.
		RunChild = child.StandardOutput.ReadToEnd()
		child.WaitForExit()
		Assert.Equal(0, child.ExitCode)
		' Child prints this only if its actions return, so its absence shows that the program
		' ended itself.
		Assert.DoesNotContain("still running", RunChild)
	End Function

	''' <summary>Starts the program's own Main and reads the window that it opens.</summary>
	<Fact>
	Public Sub StartsWithItsDefaults()
		Dim defaults As String = ""
		' The tick runs once on the program's own message loop, after the window is up; closing
		' the form at the end of the tick is what lets Main return to the assertion.
		Dim look As New Timer With {.Interval = 100}
		AddHandler look.Tick, Sub()
			look.Stop()
			Dim window As New Window(Application.OpenForms.OfType(Of IVIExample).Last())
			defaults = window.Form.Text & " | " & Join({"GPIBType", "USBType", "InternalClock", "StandardWaveform", "ImmTrig", "ExtTrig"}.Where(Function(name) CType(window.Box(name), RadioButton).Checked).ToArray()) &
				" | " & Join(CType(window.Box("StandardWave"), ComboBox).Items.Cast(Of String).ToArray()) &
				" | " & Shown(window, "Frequency ExtClkFreq StepLbl StandardWave PointsData ImmTrigLbl ManTrigLbl ExtTrigLbl") & " | " & window.Box("ImmTrigLbl").Text
			window.Form.Close()
		End Sub
		look.Start()
		IVIExample.Main()
		look.Dispose()
		Assert.Equal("IVI Example | GPIBType InternalClock StandardWaveform ImmTrig | SINusoid SQUare TRIangle RAMP | Frequency StandardWave ImmTrigLbl | Continuous triggers", defaults)
	End Sub

	<Fact>
	Public Sub ConnectsOnTheCheckedAddressAndReusesTheSession()
		Dim window As New Window
		' Two runs on the default GPIB address share one session; each change of address type
		' closes the last session before the next run opens its own, and the LAN session is left
		' open.
		window.Run("RunProg", "RunProg", "USBType", "RunProg", "LANType", "RunProg")
		Assert.Equal({"Initialize GPIB0::9::INSTR", "Personality.Select Agilent34951A", "Close GPIB0::9::INSTR",
			"Initialize USB0::2391::1287::<SN>::0::INSTR", "Personality.Select Agilent34951A", "Close USB0::2391::1287::<SN>::0::INSTR",
			"Initialize TCPIP0::<IP>::inst0::INSTR", "Personality.Select Agilent34951A"},
			window.Lines().Where(Function(line) line Like "Initialize*" Or line Like "Close*" Or line Like "Personality*"))
		Assert.Equal(4, window.Lines().Count(Function(line) line = Done))
	End Sub

	<Fact>
	Public Sub StopsWhenTheSlotHoldsAnotherModule()
		Environment.SetEnvironmentVariable("AG34980A_SLOTS", "1:34951A,3:34921A")
		Try
			Dim window As New Window
			window.Run("ChanNum=3001", "RunProg")
			' Skip(2) drops Initialize and Personality.Select; the run stops at the card check and
			' closes the session without resetting the card.
			Assert.Equal({"System.CardType 3 = 34921A", "MsgBox 34950A Example Program: Incorrect module in slot 3; select the correct slot.", "Close GPIB0::9::INSTR"}, window.Lines().Skip(2))
		Finally
			Environment.SetEnvironmentVariable("AG34980A_SLOTS", Nothing)
		End Try
	End Sub

	<Fact>
	Public Sub PlaysAStandardTrace()
		Dim window As New Window
		window.Run("RunProg")
		' The defaults: channel 1001, 100 points of a sinusoid, 1000 Hz, gain 5, offset 0, cycles
		' 0, an immediate trigger and no wait.
		Assert.Equal({"Initialize GPIB0::9::INSTR", "Personality.Select Agilent34951A", "System.CardType 1 = 34951A", "System.CardReset 1",
			"Trace.CreateStandard 1 trace_name 100 Agilent34951ATraceWaveformSinusoid", "Source.TraceName 1001 = trace_name",
			"Trigger.ClockSource 1001 = Agilent34951AClockSourceInternal", "Source.Frequency 1001 = 1000", "Source.Voltage.Gain 1001 = 5",
			"Source.Voltage.Offset 1001 = 0", "Source.NumCycles 1001 = 0", "Trigger.Source 1001 = Agilent34951ATraceTriggerSourceImmediate",
			"Output.State 1001 = True", "Source.OperationMode 1001 = True", "System.WaitForOperationComplete 0", "Utility.ErrorQuery = 0,No error",
			Done}, window.Lines())
		Assert.Equal("0", window.Box("TraceCycles").Text)
		' Lines keep growing across runs, so each wave is found by its own enum name; ProperCase
		' turns SQUare into Square to match it.
		For Each wave As String In {"SQUare", "TRIangle", "RAMP"}
			window.Run("StandardWave=" & wave, "RunProg")
			Assert.Contains("Trace.CreateStandard 1 trace_name 100 Agilent34951ATraceWaveform" & StrConv(wave, VbStrConv.ProperCase), window.Lines())
		Next
	End Sub

	<Fact>
	Public Sub PlaysAUserGeneratedTrace()
		Dim window As New Window
		window.Run("UserWaveform", "RunProg")
		Assert.Contains("Trace.CreateCustomFloat 1 trace_name 4 1 0 -1 0", window.Lines())
		Assert.Equal(Done, window.Lines().Last)
	End Sub

	<Fact>
	Public Sub SetsTheClockSource()
		Dim window As New Window
		' Skip(6) passes connect, select, card check, reset, trace creation and trace name; with
		' an external clock no frequency is sent, and pacing uses a divisor of 50.
		window.Run("ExternalClock", "RunProg")
		Assert.Equal({"MsgBox 34951A Example Program: Be sure to connect a 10MHz or less clock signal to pin 24 of the module's D-sub connector.",
			"Trigger.ClockSource 1001 = Agilent34951AClockSourceExternal", "Trigger.ConfigureExternalPacing 1001 = Agilent34951ATraceTriggerSourceExternal 50",
			"Source.Voltage.Gain 1001 = 5"}, window.Lines().Skip(6).Take(4))
		window = New Window
		window.Run("StepClock", "RunProg")
		Assert.Equal({"MsgBox 34951A Example Program: Use the ""Dac.Trigger.TriggerImmediate(1001)"" method to step through the data points.",
			"Trigger.ClockSource 1001 = Agilent34951AClockSourceBus", "Source.Voltage.Gain 1001 = 5"}, window.Lines().Skip(6).Take(3))
	End Sub

	<Fact>
	Public Sub SetsTheTrigger()
		Dim window As New Window
		window.Run("ManTrig", "RunProg", "ExtTrig", "RunProg")
		' Only two message boxes appear, so with a bus or external trigger the program shows how
		' to start the trace in place of Done.
		Assert.Equal({"Trigger.Source 1001 = Agilent34951ATraceTriggerSourceBus",
			"MsgBox 34951A Example Program: Trace Downloaded; execute the trace using the ""Dac.Trigger.TriggerImmediate (@1001)"" method to execute the waveform.",
			"Trigger.Source 1001 = Agilent34951ATraceTriggerSourceExternal",
			"MsgBox 34951A Example Program: Trace Downloaded; execute the trace by applying a trigger pulse at Pin 25 on the module's D-Sub connector."},
			window.Lines().Where(Function(line) line Like "Trigger.Source*" Or line Like "MsgBox*"))
	End Sub

	<Fact>
	Public Sub SuggestsTheHighestFrequencyForThePoints()
		Dim window As New Window
		' At 30000 points the default 1000 Hz is refused; the suggested frequency is written into
		' the box, so the next run sends it.
		window.Run("Points=30000", "RunProg")
		Assert.Equal("MsgBox 34951A Example Program: Incorrect frequency entered; use a value equal or below: 6.66666.", window.Lines().Last)
		Assert.Equal("6.66666", window.Box("Frequency").Text)
		window.Run("RunProg")
		Assert.Contains("Source.Frequency 1001 = 6.66666", window.Lines())
	End Sub

	<Fact>
	Public Sub ShowsEachInstrumentErrorAndEnds()
		' Channel 1005 is past 004, so each of the nine channel settings queues -224, and
		' TraceName adds no -221 because its failed Send gives False; each error gets its own box
		' before the session closes.
		Dim output As String = RunChild("ChanNum=1005", "RunProg")
		Assert.Contains("MsgBox 34950A Example Program: Error Number: -224" & vbLf & "Error Message: Illegal parameter value; 1005 is not a channel of a 34951A", output)
		Assert.Equal(9, Split(output, "Error Number: -224").Length - 1)
		Assert.EndsWith("Close GPIB0::9::INSTR" & vbLf, output)
	End Sub

	<Fact>
	Public Sub ExitClosesAnOpenSessionAndEnds()
		' Exit closes the session that the run left open; with none open it prints nothing and
		' still ends.
		Assert.EndsWith(Done & vbLf & "Close GPIB0::9::INSTR" & vbLf, RunChild("RunProg", "EndProg"))
		Assert.Equal("", RunChild("EndProg"))
	End Sub

	<Fact>
	Public Sub ShowsTheBoxesThatFit()
		Dim boxes As String = "WaveformLabel StandardWave PointsLabel PointsData TraceFreqLbl Frequency ExtClkLabel ExtClkFreq ExtClkInfoLbl DivisorLabel ExtClkDivisor StepLbl ImmTrigLbl ManTrigLbl ExtTrigLbl"
		Dim window As New Window
		window.Run("UserWaveform", "ExternalClock", "ManTrig")
		Assert.Equal("PointsLabel PointsData ExtClkLabel ExtClkFreq ExtClkInfoLbl DivisorLabel ExtClkDivisor ManTrigLbl", Shown(window, boxes))
		' A user waveform takes its points from PointsData, as the four-point run shows, and the
		' Points box is disabled.
		Assert.False(window.Box("Points").Enabled)
		window.Run("StandardWaveform", "StepClock", "ExtTrig")
		Assert.Equal("WaveformLabel StandardWave StepLbl ExtTrigLbl", Shown(window, boxes))
		Assert.True(window.Box("Points").Enabled)
		window.Run("InternalClock", "ImmTrig")
		Assert.Equal("WaveformLabel StandardWave TraceFreqLbl Frequency ImmTrigLbl", Shown(window, boxes))
	End Sub
End Class
