' Stand-in for the two IVI-COM drivers that the IVI Example imports and for the instrument behind
' them; it is not the maker's driver. It plays a 34980A mainframe whose slots hold the cards that
' the setting AG34980A_SLOTS names ("1:34951A,3:34921A"; unset, slot 1 holds a 34951A and the
' others are empty), with only the members that the form calls. It keeps what it is sent, prints
' one line for each call to standard output, and queues an instrument error for a channel that is
' not s001 to s004 of a 34951A or for a trace name that was never created. No network, no hardware.
Namespace Agilent.Agilent34980A.Interop
	Public Class Agilent34980A
		Public System As New Agilent34980ASystem With {.Mainframe = Me}
		Public Personality As New Agilent34980APersonality With {.Mainframe = Me}
		Public Utility As New Agilent34980AUtility With {.Mainframe = Me}
		Friend Slots As New Dictionary(Of Integer, String)
		' Each entry is "code,message", oldest first.
		Friend Errors As New Queue(Of String)
		Friend Address As String
		Friend Dac As New Global.Agilent.Agilent34951A.Interop.Agilent34951A With {.Mainframe = Me}

		Public Sub New()
			Dim setting As String = Environment.GetEnvironmentVariable("AG34980A_SLOTS")
			If setting = "" Then setting = "1:34951A"
			For Each card As String In setting.Split(","c)
				Slots(Val(card.Split(":"c)(0))) = card.Split(":"c)(1).Trim()
			Next
		End Sub

		Public Sub Initialize(ByVal ResourceName As String, ByVal IdQuery As Boolean, ByVal Reset As Boolean, ByVal OptionString As String)
			Address = ResourceName
			Console.WriteLine("Initialize " & ResourceName)
		End Sub

		Public Sub Close()
			Console.WriteLine("Close " & Address)
		End Sub
	End Class

	Public Class Agilent34980ASystem
		Friend Mainframe As Agilent34980A

		''' <summary>The model text of the card in that slot; "" for an empty slot.</summary>
		Public Function CardType(ByVal Slot As Integer) As String
			CardType = ""
			Mainframe.Slots.TryGetValue(Slot, CardType)
			Console.WriteLine("System.CardType " & Slot & " = " & CardType)
		End Function

		Public Sub CardReset(ByVal Slot As Integer)
			Console.WriteLine("System.CardReset " & Slot)
			Mainframe.Dac.Reset(Slot)
		End Sub

		Public Sub WaitForOperationComplete(ByVal MaxTimeMilliseconds As Integer)
			Console.WriteLine("System.WaitForOperationComplete " & MaxTimeMilliseconds)
		End Sub
	End Class

	Public Class Agilent34980APersonality
		Friend Mainframe As Agilent34980A

		''' <summary>The 34951A interface of this session.</summary>
		Public Function [Select](ByVal Name As String) As Global.Agilent.Agilent34951A.Interop.Agilent34951A
			Console.WriteLine("Personality.Select " & Name)
			Return Mainframe.Dac
		End Function
	End Class

	Public Class Agilent34980AUtility
		Friend Mainframe As Agilent34980A

		''' <summary>Takes the oldest error off the queue; 0 and "No error" when it is empty.</summary>
		Public Sub ErrorQuery(ByRef ErrorCode As Integer, ByRef ErrorMessage As String)
			Dim entry As String = "0,No error"
			If Mainframe.Errors.Count > 0 Then entry = Mainframe.Errors.Dequeue()
			ErrorCode = Val(Split(entry, ",", 2)(0))
			ErrorMessage = Split(entry, ",", 2)(1)
			Console.WriteLine("Utility.ErrorQuery = " & entry)
		End Sub
	End Class
End Namespace

Namespace Agilent.Agilent34951A.Interop
	Public Enum Agilent34951ATraceWaveformEnum
		Agilent34951ATraceWaveformSinusoid
		Agilent34951ATraceWaveformSquare
		Agilent34951ATraceWaveformTriangle
		Agilent34951ATraceWaveformRamp
	End Enum

	Public Enum Agilent34951AClockSourceEnum
		Agilent34951AClockSourceInternal
		Agilent34951AClockSourceExternal
		Agilent34951AClockSourceBus
	End Enum

	Public Enum Agilent34951ATraceTriggerSourceEnum
		Agilent34951ATraceTriggerSourceImmediate
		Agilent34951ATraceTriggerSourceBus
		Agilent34951ATraceTriggerSourceExternal
	End Enum

	''' <summary>
	''' The 34951A cards of one mainframe session. Kept holds the traces under "slot:name" and the
	''' channel settings under "channel member", so a card reset drops the keys that start with its slot.
	''' </summary>
	Public Class Agilent34951A
		Public Trace As New Agilent34951ATrace With {.Dac = Me}
		Public Source As New Agilent34951ASource With {.Dac = Me, .Voltage = New Agilent34951AVoltage With {.Dac = Me}}
		Public Trigger As New Agilent34951ATrigger With {.Dac = Me}
		Public Output As New Agilent34951AOutput With {.Dac = Me}
		Friend Kept As New Dictionary(Of String, Object)
		Friend Mainframe As Global.Agilent.Agilent34980A.Interop.Agilent34980A

		Friend Sub Reset(ByVal Slot As Integer)
			For Each key As String In Kept.Keys.Where(Function(k) Left(k, 1) = CStr(Slot)).ToList()
				Kept.Remove(key)
			Next
		End Sub

		Friend Sub Fail(ByVal Code As Integer, ByVal Message As String)
			Mainframe.Errors.Enqueue(Code & "," & Message)
		End Sub

		''' <summary>Prints a channel setting and keeps it when the channel is s001 to s004 of a 34951A.</summary>
		Friend Function Send(ByVal Channel As String, ByVal Member As String, ByVal Value As Object) As Boolean
			Dim card As String = ""
			Console.WriteLine(Member & " " & Channel & " = " & Value.ToString)
			Mainframe.Slots.TryGetValue(Val(Left(Channel, 1)), card)
			Send = Len(Channel) = 4 And card = "34951A" And Val(Mid(Channel, 2)) >= 1 And Val(Mid(Channel, 2)) <= 4
			If Send Then
				Kept(Channel & " " & Member) = Value
			Else
				Fail(-224, "Illegal parameter value; " & Channel & " is not a channel of a 34951A")
			End If
		End Function
	End Class

	Public Class Agilent34951ATrace
		Friend Dac As Agilent34951A

		Public Sub CreateStandard(ByVal Slot As Integer, ByVal Name As String, ByVal Points As Integer, ByVal Waveform As Agilent34951ATraceWaveformEnum)
			Console.WriteLine("Trace.CreateStandard " & Slot & " " & Name & " " & Points & " " & Waveform.ToString)
			Dac.Kept(Slot & ":" & Name) = Points
		End Sub

		''' <summary>Keeps the first Points values of Data; prints the count and the first eight.</summary>
		Public Sub CreateCustomFloat(ByVal Slot As Integer, ByVal Name As String, ByVal Points As Integer, ByVal Data() As Double)
			Console.WriteLine("Trace.CreateCustomFloat " & Slot & " " & Name & " " & Points & " " & String.Join(" ", Data.Take(Math.Min(Points, 8))))
			Dac.Kept(Slot & ":" & Name) = Data.Take(Points).ToArray()
		End Sub
	End Class

	Public Class Agilent34951ASource
		Public Voltage As Agilent34951AVoltage
		Friend Dac As Agilent34951A

		Public WriteOnly Property TraceName(ByVal Channel As String) As String
			Set(ByVal Value As String)
				If Dac.Send(Channel, "Source.TraceName", Value) And Not Dac.Kept.ContainsKey(Left(Channel, 1) & ":" & Value) Then
					Dac.Fail(-221, "Settings conflict; trace " & Value & " was never created")
				End If
			End Set
		End Property

		Public WriteOnly Property Frequency(ByVal Channel As String) As Double
			Set(ByVal Value As Double)
				Dac.Send(Channel, "Source.Frequency", Value)
			End Set
		End Property

		Public WriteOnly Property NumCycles(ByVal Channel As String) As Integer
			Set(ByVal Value As Integer)
				Dac.Send(Channel, "Source.NumCycles", Value)
			End Set
		End Property

		Public WriteOnly Property OperationMode(ByVal Channel As String) As Boolean
			Set(ByVal Value As Boolean)
				Dac.Send(Channel, "Source.OperationMode", Value)
			End Set
		End Property
	End Class

	Public Class Agilent34951AVoltage
		Friend Dac As Agilent34951A

		Public WriteOnly Property Gain(ByVal Channel As String) As Double
			Set(ByVal Value As Double)
				Dac.Send(Channel, "Source.Voltage.Gain", Value)
			End Set
		End Property

		Public WriteOnly Property Offset(ByVal Channel As String) As Double
			Set(ByVal Value As Double)
				Dac.Send(Channel, "Source.Voltage.Offset", Value)
			End Set
		End Property
	End Class

	Public Class Agilent34951ATrigger
		Friend Dac As Agilent34951A

		Public WriteOnly Property ClockSource(ByVal Channel As String) As Agilent34951AClockSourceEnum
			Set(ByVal Value As Agilent34951AClockSourceEnum)
				Dac.Send(Channel, "Trigger.ClockSource", Value)
			End Set
		End Property

		Public WriteOnly Property Source(ByVal Channel As String) As Agilent34951ATraceTriggerSourceEnum
			Set(ByVal Value As Agilent34951ATraceTriggerSourceEnum)
				Dac.Send(Channel, "Trigger.Source", Value)
			End Set
		End Property

		Public Sub ConfigureExternalPacing(ByVal Channel As String, ByVal Source As Agilent34951ATraceTriggerSourceEnum, ByVal Divisor As Integer)
			Dac.Send(Channel, "Trigger.ConfigureExternalPacing", Source.ToString & " " & Divisor)
		End Sub
	End Class

	Public Class Agilent34951AOutput
		Friend Dac As Agilent34951A

		Public WriteOnly Property State(ByVal Channel As String) As Boolean
			Set(ByVal Value As Boolean)
				Dac.Send(Channel, "Output.State", Value)
			End Set
		End Property
	End Class
End Namespace
