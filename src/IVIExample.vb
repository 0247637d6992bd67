Option Strict Off
Option Explicit On

Imports Agilent.Agilent34980A.Interop
Imports Agilent.Agilent34951A.Interop
''' <summary>
''' Single form that opens an IVI session to the mainframe, checks that the chosen slot holds a
''' 34951A, validates the entries and plays a trace on one channel.
''' </summary>
Public Class IVIExample
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
#End Region

	' IVI COM objects
	Dim DataLogger As Agilent34980A
	Dim DacMod As Agilent34951A
	' Program globals
	Dim connected As Boolean = False
	Dim ClockSource As String
	Dim PointsVal As Integer
	Dim NCycles As String
	Dim SlotNum As Integer
	''' <summary>
	''' Indexes 0 to 512000, so the 512000-point cap in Parameters always fits.
	''' </summary>
	Dim UserDataVal(512000) As Double

	''' <summary>
	''' These visibility settings match the radio buttons checked by default in the designer
	''' (INTernal clock, Standard waveform, IMMediate trigger); ImmTrigLbl is shown here although
	''' the designer hides it.
	''' </summary>
	Private Sub IVIExample_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'**************
		'* Initialize *
		'**************
		' Disable and make "invisible" all waveform and frequency appropriate boxes
		WaveformLabel.Visible = True
		Frequency.Visible = True
		StandardWave.Visible = True
		TraceFreqLbl.Visible = True
		TraceFreqLbl1.Visible = True
		StepLbl.Visible = False
		PointsLabel.Visible = False
		PointsData.Visible = False
		ExtClkLabel.Visible = False
		ExtClkFreq.Visible = False
		ExtClkInfoLbl.Visible = False
		DivisorLabel.Visible = False
		ExtClkDivisor.Visible = False
		ManTrigLbl.Visible = False
		ImmTrigLbl.Visible = True
		ExtTrigLbl.Visible = False
		With StandardWave
			.Items.Clear()
			.Items.Add("SINusoid")
			.Items.Add("SQUare")
			.Items.Add("TRIangle")
			.Items.Add("RAMP")
		End With
		connected = False ' Initialize variable

	End Sub

	''' <summary>
	''' Order: connect, check the module, validate, reset the card, build and select the trace, set
	''' clock, amplitude, cycles and trigger, enable output, wait, then read the error queue.
	''' </summary>
	Private Sub RunProgram()

		Dim Mod_type As String
		Dim sleep As Integer
		Dim AcqTime As Single

		Try
			'********************************************************************
			'* Open the logical I/O interface for the data logger if not done   *
			'* already                                                          *
			'********************************************************************
			If Not connected Then
				OpenPort()
			End If

			'*************************************************************
			'* Verify that the slot number chosen corresponds to the     *
			'* 34951A DAC module                                         *
			'*************************************************************
			SlotNum = CType(ChanNum.Text.Remove(1, Len(ChanNum.Text) - 1), Integer)
			' SlotNum is the first character of the channel text, so "1001" gives slot 1; CardType
			' returns the model text that is searched for "34951A".
			Mod_type = DataLogger.System.CardType(SlotNum)
			' Verify that a 34951A DAC module is installed in the selected slot
			If InStr(Mod_type, "34951A") = 0 Then
				MsgBox("Incorrect module in slot " & SlotNum.ToString & "; select the correct slot.", MsgBoxStyle.Critical, "34950A Example Program")
				DataLogger.Close()
				connected = False
				Return
			End If
			'****************************
			'* Verifies every parameter *
			'****************************
			' Call the Parameters procedure to verify that all of the Parameters have been entered
			' and are valid. If not, the Parameters procedure will return False, which will terminate
			' the trace download program.
			If Parameters() = False Then
				Return
			End If
			'**************
			'* Initialize *
			'**************
			DataLogger.System.CardReset(SlotNum)
			'*************************************************
			'* Create custom trace with default mode 34951A  *
			'*************************************************
			If (PointsVal > 30000) Then
				'Display a message indicating how long it will take to load points to the 34951A memory
				AcqTime = PointsVal / 18182  ' Approximate time is based in the number of points divided by 18182
				' Example: 40000 points / 18182 = 2.19998, shown as 2.2 seconds.
				AcqTime = System.Math.Round(AcqTime, 1)
				MsgBox("Loading " & PointsVal.ToString & " points into memory takes about: " & AcqTime.ToString & " seconds.", MsgBoxStyle.Information, "34951A Example Program")
				' Repaints the form after the message box closes.
				ActiveForm.Refresh()
				' 2.2 s gives (2.2 + 1) * 1000 = 3200; with 30000 points or fewer sleep stays 0.
				sleep = (AcqTime + 1) * 1000
			End If
			' Standard trace
			If (StandardWaveform.Checked) Then
				' These strings must stay identical to the items added in IVIExample_Load; other
				' text in the combo box creates no trace.
				If StandardWave.Text = "SINusoid" Then
					DacMod.Trace.CreateStandard(SlotNum, "trace_name", PointsVal, Agilent34951ATraceWaveformEnum.Agilent34951ATraceWaveformSinusoid)
				End If
				If StandardWave.Text = "SQUare" Then
					DacMod.Trace.CreateStandard(SlotNum, "trace_name", PointsVal, Agilent34951ATraceWaveformEnum.Agilent34951ATraceWaveformSquare)
				End If
				If StandardWave.Text = "TRIangle" Then
					DacMod.Trace.CreateStandard(SlotNum, "trace_name", PointsVal, Agilent34951ATraceWaveformEnum.Agilent34951ATraceWaveformTriangle)
				End If
				If StandardWave.Text = "RAMP" Then
					DacMod.Trace.CreateStandard(SlotNum, "trace_name", PointsVal, Agilent34951ATraceWaveformEnum.Agilent34951ATraceWaveformRamp)
				End If
			Else ' User generated trace
				' Only the first PointsVal entries of the array were filled by Parameters on this
				' run.
				DacMod.Trace.CreateCustomFloat(SlotNum, "trace_name", PointsVal, UserDataVal)
			End If
			' Select the trace to be played
			DacMod.Source.TraceName(ChanNum.Text) = "trace_name"
			'************************************
			'* Verify trigger method and source *
			'************************************
			Select Case ClockSource
				' Internal Clock
				Case "INTernal"
					' Channel-level calls take the full channel text, while card-level calls take
					' SlotNum.
					DacMod.Trigger.ClockSource(ChanNum.Text) = Agilent34951AClockSourceEnum.Agilent34951AClockSourceInternal
					DacMod.Source.Frequency(ChanNum.Text) = Val(Frequency.Text)
				Case "EXTernal"
					MsgBox("Be sure to connect a 10MHz or less clock signal to pin 24 of the module's D-sub connector.", MsgBoxStyle.Information, "34951A Example Program")
					DacMod.Trigger.ClockSource(ChanNum.Text) = Agilent34951AClockSourceEnum.Agilent34951AClockSourceExternal
					' Parameters has already checked that the divisor is at least the clock
					' frequency / 200000.
					DacMod.Trigger.ConfigureExternalPacing(ChanNum.Text, Agilent34951ATraceTriggerSourceEnum.Agilent34951ATraceTriggerSourceExternal, Val(ExtClkDivisor.Text))
				Case "STEP"
					MsgBox("Use the ""Dac.Trigger.TriggerImmediate(" & ChanNum.Text & ")"" method to step through the data points.", MsgBoxStyle.Information, "34951A Example Program")
					DacMod.Trigger.ClockSource(ChanNum.Text) = Agilent34951AClockSourceEnum.Agilent34951AClockSourceBus
			End Select
			DacMod.Source.Voltage.Gain(ChanNum.Text) = Val(Volt.Text)
			DacMod.Source.Voltage.Offset(ChanNum.Text) = Val(Offset.Text)
			'************************
			'* Select trigger mode  *
			'************************
			'Verify number of cycles chosen by the user
			If InStr(TraceCycles.Text, "INF") <> 0 Then ' If INF is specified convert it to zero (0) to specify continuous trace execution
				' Writing "0" back means the box shows 0 after the run.
				TraceCycles.Text = "0"
			End If
			DacMod.Source.NumCycles(ChanNum.Text) = Val(TraceCycles.Text)
			' Select the trigger mode
			If ImmTrig.Checked Then ' Immediate trigger selected
				' The three trigger buttons share one group box, so exactly one of these
				' assignments runs.
				DacMod.Trigger.Source(ChanNum.Text) = Agilent34951ATraceTriggerSourceEnum.Agilent34951ATraceTriggerSourceImmediate
			End If
			If ManTrig.Checked Then ' Manual trigger selected
				DacMod.Trigger.Source(ChanNum.Text) = Agilent34951ATraceTriggerSourceEnum.Agilent34951ATraceTriggerSourceBus
			End If
			If ExtTrig.Checked Then ' External trigger selected
				DacMod.Trigger.Source(ChanNum.Text) = Agilent34951ATraceTriggerSourceEnum.Agilent34951ATraceTriggerSourceExternal
			End If
			'*********************
			'* Run the programmed trace       *
			'*********************
			DacMod.Output.State(ChanNum.Text) = True
			DacMod.Source.OperationMode(ChanNum.Text) = True
			DataLogger.System.WaitForOperationComplete(sleep) ' Waits for current source points to settle
			' Any queued instrument error closes the session and ends the program.
			CheckError()
			EndProg.Focus()
			' Send a message to inform the user of the trace download completion and
			' of the appropriate method to execute the configured trace
			If ImmTrig.Checked Then
				MsgBox("Trace Downloaded and excuted!", MsgBoxStyle.Exclamation, "34951A Example Program")
			End If
			If ManTrig.Checked Then
				MsgBox("Trace Downloaded; execute the trace using the ""Dac.Trigger.TriggerImmediate (@" & ChanNum.Text & ")"" method to execute the waveform.", MsgBoxStyle.Exclamation, "34951A Example Program")
			End If
			If ExtTrig.Checked Then
				MsgBox("Trace Downloaded; execute the trace by applying a trigger pulse at Pin 25 on the module's D-Sub connector.", MsgBoxStyle.Exclamation, "34951A Example Program")
			End If
		Catch excep As Exception
			MsgBox(excep.ToString)
			If (connected) Then
				End_Prog()
			End If
			End
		End Try
	End Sub

	''' <summary>
	''' Returns False after a message box for the first invalid entry; some failures also rewrite
	''' Frequency, TraceCycles or Volt. An exception ends the program.
	''' </summary>
	Function Parameters() As Boolean
		Dim bounds As Long
		Dim MinPoints As Integer
		Dim ExtClk As Double
		Dim strDivisor As String
		Dim LastPointsData As String
		Dim CurrentPoint As String
		Dim CommaPos As Integer
		Dim compare As String
		Dim compare1 As Double

		Try
			'***********************************
			'* Verify clock frequency           *
			'***********************************
			If InternalClock.Checked = True Then ClockSource = "INTernal"
			If StepClock.Checked = True Then ClockSource = "STEP"
			If ExternalClock.Checked = True Then
				ExtClk = Val(ExtClkFreq.Text)
				' Verify that the current value is between 1Hz and 10MHz
				If ExtClk < 1 Or ExtClk > 10000000 Then
					MsgBox("Incorrect external clock frequency value entered; use a value between 1Hz and 10MHz.", MsgBoxStyle.Critical, "34951A Example Program")
					Parameters = False
					Exit Function
				End If
				' Load the current divisor value into the strDivisor variable
				strDivisor = ExtClkDivisor.Text
				' The clock divided by the divisor may not exceed 200 kHz: the default 10e6 Hz /
				' 200000 = 50, so the default divisor 50 is the smallest allowed.
				If (ExtClk / 200000.0) > Val(strDivisor) Then
					MsgBox("Incorrect divisor value entered; use a value greater and equal to: " & (ExtClk / 200000.0).ToString & ".", MsgBoxStyle.Critical, "34951A Example Program")
					Parameters = False
					Exit Function
				End If
				ClockSource = "EXTernal"
			End If
			'****************************
			'* Verify number of points  *
			'****************************
			If (UserWaveform.Checked) Then
				'*****************************************************************************************
				'* Verify that the values received are only comprised of numbers and ","; if not,        *
				'* the Parameters function returns false, ending the trace download program              *
				'*****************************************************************************************
				'NOTE: The use is expected to enter the data normalized between 1.0 and -1.0
				bounds = 0
				' Splits the comma list: "1.0, 0, -1.0, 0" gives 4 points; Val ignores the leading
				' spaces.
				LastPointsData = PointsData.Text
				While InStr(LastPointsData, ",") <> 0
					CommaPos = InStr(LastPointsData, ",")
					' InStr is 1-based, so CommaPos - 1 characters are the text before the comma.
					CurrentPoint = LastPointsData.Substring(0, CommaPos - 1)
					If (Val(CurrentPoint) > 1.0) Or (Val(CurrentPoint) < -1.0) Then
						MsgBox("Trace Data includes an incorrect value (" & CurrentPoint & "); enter the correct data values.", MsgBoxStyle.Critical, "34951A Example Program")
						Parameters = False
						Exit Function
					End If
					' An entry with more than 512001 values raises an exception, which the Catch
					' below reports before ending the program.
					UserDataVal(bounds) = Val(CurrentPoint)
					' Removes the value and its comma.
					LastPointsData = LastPointsData.Remove(0, CommaPos)
					bounds = bounds + 1
				End While
				' The value after the last comma, or the whole text when there is no comma, is
				' checked here.
				If (Val(LastPointsData) > 1.0) Or (Val(LastPointsData) < -1.0) Then
					MsgBox("Trace Data includes an incorrect value (" & LastPointsData & "); enter the correct data values.", MsgBoxStyle.Critical, "34951A Example Program")
					Parameters = False
					Exit Function
				End If
				UserDataVal(bounds) = Val(LastPointsData)
				bounds = bounds + 1
				' Results in the retrieval of the total number of values entered by the user
				PointsVal = bounds
				MinPoints = 2 ' Minimum number of points for waveform
			Else 'User selected to generate a standard waveform
				PointsVal = Val(Points.Text)
				MinPoints = 8 ' Minimum number of points for waveform
			End If
			' Verify that the current value is between 8 (2 for user generated waveform) and 512000
			bounds = PointsVal
			If bounds < MinPoints Or bounds > 512000 Then
				MsgBox("Incorrect number of points selected; use a value between " & MinPoints.ToString & " and 512,000.", MsgBoxStyle.Critical, "34951A Example Program")
				Parameters = False
				Exit Function
			End If
			'***********************************************************
			'* Verifies the frequency values entered by the user does  *
			'* not exceed the module's maximum allowed                 *
			'***********************************************************
			strDivisor = 200000.0 / PointsVal
			' Verify that the current frequency value does not exceed the frequency value allowed
			ExtClk = Frequency.Text
			' Runs for every clock source, even when the Frequency box is hidden. Limit is 200000
			' / points: 100 points allow 2000 Hz, so the default 1e3 passes.
			If ExtClk > Val(strDivisor) Then
				' The limit is shown with 5 decimals and its last digit lowered when above 5, so
				' the suggestion does not exceed the limit: 30000 points give 6.66667, shown as
				' 6.66666.
				compare1 = System.Math.Round(Val(strDivisor), 5)
				strDivisor = compare1.ToString
				compare = strDivisor.Substring((Len(strDivisor) - 1), 1)
				If Val(compare) > 5 Then
					compare = (Val(compare) - 1).ToString
				End If
				strDivisor = strDivisor.Remove(Len(strDivisor) - 1, 1) & compare
				MsgBox("Incorrect frequency entered; use a value equal or below: " & strDivisor & ".", MsgBoxStyle.Critical, "34951A Example Program")
				' Putting the suggestion into the box lets the next Execute pass this check.
				Frequency.Text = strDivisor
				Parameters = False
				Exit Function
			End If
			'********************************************
			'* Verify number of cycles                   *
			'********************************************
			NCycles = TraceCycles.Text
			' Verify that the current value is between 0 (zero) (continuous trace) and 254 or is INF
			If (Val(NCycles) < 0 Or Val(NCycles) > 254) Then
				If NCycles <> "INF" Then
					MsgBox("Incorrect number of cycles entered; use a value between 1 and 254, or INF/0 (for continous).", MsgBoxStyle.Critical, "34951A Example Program")
					TraceCycles.Text = "INF"
					Parameters = False
					Exit Function
				End If
			End If
			'**********************************
			'* Verifies the voltage value     *
			'**********************************
			' Verifies that a voltage value exists (even if the default value)
			CurrentPoint = Volt.Text
			' An empty string compares equal to Nothing in VB, so an empty box becomes "0".
			If (CurrentPoint = Nothing) Then
				CurrentPoint = "0"
				Volt.Text = CurrentPoint
			End If
			' If "-" is present replace with "+" and update textbox
			If InStr(CurrentPoint, "-") <> 0 Then
				MsgBox("No negative (-) values allowed for voltage levels; voltage value changed to positive.", MsgBoxStyle.Information, "34951A Example Program")
				' Drops leading characters until no "-" remains: "-5" becomes "5".
				While InStr(CurrentPoint, "-") <> 0
					CurrentPoint = CurrentPoint.Remove(0, 1)
				End While
				Volt.Text = CurrentPoint
			End If
			'**********************************
			'* Verifies the Offset value     *
			'**********************************
			' Verifies that an offset value exists (even if the default value)
			CurrentPoint = Offset.Text
			If (CurrentPoint = Nothing) Then
				CurrentPoint = "0"
				Offset.Text = CurrentPoint
			End If
			' The sign is dropped only for this check; the Offset box keeps its negative value.
			While InStr(CurrentPoint, "-") <> 0
				CurrentPoint = Mid(CurrentPoint, 2, Len(CurrentPoint))
			End While
			' Voltage level plus offset magnitude may not exceed 16 V: level 5 with offset -12
			' gives 17 and is rejected. Non-numeric offset text throws here and ends the program.
			If (CType(CurrentPoint, Double) + Val(Volt.Text) > 16.0) Then
				MsgBox("Gain/Offset values are larger than 16V; make the appropriate adjustments.", MsgBoxStyle.Critical, "34951A Example Program")
				Parameters = False
				Exit Function
			End If
			'****************************************
			'* All the required parameters have been *
			'* verified; return "true"               *
			'****************************************
			Parameters = True
		Catch excep As Exception
			MsgBox(excep.ToString)
			End
		End Try
	End Function

	''' <summary>
	''' Builds the VISA resource string from the checked I/O type, opens the mainframe and obtains
	''' the 34951A interface from it. Any failure ends the program.
	''' </summary>
	Sub OpenPort()
		' IVI COM connection code
		Dim logicaladdr As String
		Dim options, options1 As String

		options = "QueryInstrStatus=false, Simulate=false"
		options1 = "DriverSetup= Model=34980A"

		Try
			DataLogger = New Agilent34980A
			If GPIBType.Checked Then
				' "GPIB0::9" becomes "GPIB0::9::INSTR".
				logicaladdr = gpibaddr.Text.ToUpper & "::INSTR"
			End If
			If USBType.Checked Then
				logicaladdr = usbaddr.Text.ToUpper & "::0::INSTR" ' Make sure to specify the serial number and board type
			End If
			If LANType.Checked Then
				logicaladdr = lanaddr.Text & "::inst0::INSTR" ' Make sure to specify the IP address
			End If
			DataLogger.Initialize(logicaladdr, True, True, "")
			' The DAC interface comes from the open mainframe session, so this must follow
			' Initialize.
			DacMod = DataLogger.Personality.Select("Agilent34951A")
			' Set only after both calls succeed.
			connected = True
		Catch excep As Exception
			MsgBox(excep.ToString)
			End
		End Try
	End Sub

	''' <summary>
	''' Reads the error queue until it returns 0, showing each entry; if any error was read, the
	''' session is closed and the program ends.
	''' </summary>
	Sub CheckError()
		Dim errornum As Integer
		Dim errormessage, ermesg As String
		Dim errorflag As Boolean

		Try
			DataLogger.Utility.ErrorQuery(errornum, errormessage)
			errorflag = False
			While (errornum <> 0)
				errorflag = True
				ermesg = "Error Number: " + errornum.ToString + Chr(10) + "Error Message: " + errormessage
				MsgBox(ermesg, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "34950A Example Program")
				DataLogger.Utility.ErrorQuery(errornum, errormessage)
			End While
			If (errorflag) Then
				DataLogger.Close()
				End ' Terminates the program.
			End If
		Catch excep As Exception
			MsgBox(excep.ToString)
			End
		End Try
	End Sub

	''' <summary>
	''' Ends the program whether or not a session was open.
	''' </summary>
	Sub End_Prog()
		If connected Then
			DataLogger.Close()
		End If
		End ' Terminates the program.
	End Sub

	Private Sub RunProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunProg.Click
		' Call the RunProgram sub-routine to run the trace download program
		RunProgram()
	End Sub

	Private Sub EndProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndProg.Click
		End_Prog()
	End Sub

	Private Sub UserWaveform_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserWaveform.CheckedChanged
		StandardWave.Visible = False
		WaveformLabel.Visible = False
		NumPointsLbl.Enabled = False ' Disabled the NumPointsLbl and Points Box if UserWaveform is chosen
		Points.Enabled = False
		PointSizeLbl.Enabled = False
		PointsLabel.Visible = True
		PointsData.Visible = True
	End Sub

	Private Sub StandardWaveform_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StandardWaveform.CheckedChanged
		StandardWave.Visible = True
		WaveformLabel.Visible = True
		NumPointsLbl.Enabled = True
		Points.Enabled = True
		PointSizeLbl.Enabled = True
		PointsLabel.Visible = False
		PointsData.Visible = False
	End Sub

	Private Sub InternalClock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InternalClock.CheckedChanged
		ExtClkLabel.Visible = False
		ExtClkFreq.Visible = False
		ExtClkInfoLbl.Visible = False
		DivisorLabel.Visible = False
		ExtClkDivisor.Visible = False
		StepLbl.Visible = False
		TraceFreqLbl.Visible = True
		Frequency.Visible = True
		TraceFreqLbl1.Visible = True
	End Sub

	Private Sub ExternalClock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExternalClock.CheckedChanged
		TraceFreqLbl.Visible = False
		Frequency.Visible = False
		TraceFreqLbl1.Visible = False
		StepLbl.Visible = False
		ExtClkLabel.Visible = True
		ExtClkFreq.Visible = True
		ExtClkInfoLbl.Visible = True
		DivisorLabel.Visible = True
		ExtClkDivisor.Visible = True
	End Sub

	Private Sub StepClock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StepClock.CheckedChanged
		TraceFreqLbl.Visible = False
		Frequency.Visible = False
		TraceFreqLbl1.Visible = False
		ExtClkLabel.Visible = False
		ExtClkFreq.Visible = False
		ExtClkInfoLbl.Visible = False
		DivisorLabel.Visible = False
		ExtClkDivisor.Visible = False
		StepLbl.Visible = True
	End Sub

	Private Sub ImmTrig_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImmTrig.CheckedChanged
		ManTrigLbl.Visible = False
		ExtTrigLbl.Visible = False
		ImmTrigLbl.Visible = True
	End Sub

	Private Sub ManTrig_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManTrig.CheckedChanged
		ImmTrigLbl.Visible = False
		ExtTrigLbl.Visible = False
		ManTrigLbl.Visible = True
	End Sub

	Private Sub ExtTrig_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTrig.CheckedChanged
		ImmTrigLbl.Visible = False
		ManTrigLbl.Visible = False
		ExtTrigLbl.Visible = True
	End Sub

	''' <summary>
	''' Changing the I/O type closes the session so the next Execute reopens it with the new
	''' address. CheckedChanged fires for both the button losing and the one gaining the check; the
	''' second handler finds connected False and does not close again.
	''' </summary>
	Private Sub GPIBType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GPIBType.CheckedChanged
		If (connected) Then
			DataLogger.Close()
		End If
		connected = False
	End Sub

	Private Sub USBType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles USBType.CheckedChanged
		If (connected) Then
			DataLogger.Close()
		End If
		connected = False
	End Sub

	Private Sub LANType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LANType.CheckedChanged
		If (connected) Then
			DataLogger.Close()
		End If
		connected = False
	End Sub

End Class
