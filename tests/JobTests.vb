''' <summary>
''' One test for each job of the IVIExample window (../shared/jobs.md), through the window and the
''' stand-in in stubs/.
''' </summary>
Public Class JobTests
	<Fact>
	Public Sub PlaysTheDefaultSinusoidTrace()
		Dim window As New Window
		window.Click("RunProg")
		Assert.Equal({"Initialize GPIB0::9::INSTR", "Personality.Select Agilent34951A", "System.CardType 1 = 34951A", "System.CardReset 1",
			"Trace.CreateStandard 1 trace_name 100 Agilent34951ATraceWaveformSinusoid", "Source.TraceName 1001 = trace_name",
			"Trigger.ClockSource 1001 = Agilent34951AClockSourceInternal", "Source.Frequency 1001 = 1000", "Source.Voltage.Gain 1001 = 5",
			"Source.Voltage.Offset 1001 = 0", "Source.NumCycles 1001 = 0", "Trigger.Source 1001 = Agilent34951ATraceTriggerSourceImmediate",
			"Output.State 1001 = True", "Source.OperationMode 1001 = True", "System.WaitForOperationComplete 0", "Utility.ErrorQuery = 0,No error",
			"MsgBox 34951A Example Program: Trace Downloaded and excuted!"}, window.Lines())
		Assert.Equal("0", window.Box("TraceCycles").Text)
	End Sub
End Class
