' Holds the program's shared state and entry point: one instance of each form, the flags and
' counters that forms and card routines read and write, and two helpers that play a WAV file from
' the WAV folder under strPath. Main shows MainForm modally, so the program runs until that form
' closes.
Option Strict Off
Option Explicit On

Module mod_Main

	''' <summary>
	''' Imports sndPlaySound from the Windows multimedia library; the SND_ constants are its option
	''' flags.
	''' </summary>
	Declare Auto Function sndPlaySound Lib "WINMM.DLL"  Alias "sndPlaySound"(ByVal FileName As String, ByVal Options As Integer) As Integer
	
	Private Const SND_SYNC As Integer = &H0
	Private Const SND_ASYNC As Integer = &H1
	Private Const SND_NODEFAULT As Integer = &H2
	Private Const SND_LOOP As Integer = &H8
	Private Const SND_NOSTOP As Integer = &H10
	Private Const SND_NOWAIT As Integer = &H2000
	Private Const SND_ALIAS As Integer = &H10000
	
	Public MainForm As New Form1
	Public uvpForm As New Form2
	Public AboutForm As New frm_About
	Public BrowserForm As New frm_Browser_Setup
	Public CardForm As New frm_Cards
	
	Public Aggressive As Boolean = False
	Public Alert As Boolean = False
	Public CardCounted As Boolean = False
	Public CardsAutoPilot As Boolean = False
	Public CardsLeft As Integer = 0
	Public CardTime As Integer
	Public StartButtonPressed As Boolean = False
	Public CountHalted As Boolean = False
	Public CountOver As Boolean = False
	Public CountPaused As Boolean = False
	Public CountStarted As Boolean = False
	Public DeckUsed As Double = 0
	Public NumCards As Integer = 0
	Public NumDecks As Integer = 1
	Public TrueCount As Double = 0
	Public PlayedWAV As Boolean = False
	Public WAV_FileName As String
	Public StartUP As Boolean = True
	Public TempCard As Integer
	Public TimerSec As Integer
	Public ExitSound As String
	Public Sound As Boolean
	Public BrowserPath As String
	Public strPath As String
	Public strChar As String
	Public strTemp As String
	Public strTemp1 As String
	Public strTemp2 As String
	Public strAllCards As String
	Public TotalCards As Integer = 0
	''' <summary>
	''' The card routines also change I, J and Z, so their values do not survive a call to
	''' Shuffle_Cards or GetCardValue.
	''' </summary>
	Public I As Integer
	Public J As Integer
	Public K As Integer
	Public L As Integer
	Public NL As Object = vbCrLf
	Public Z As Integer
	Public xSound As Boolean
	
	''' <summary>
	''' WAV_FileName must hold a bare file name before each call, because this prefixes the folder
	''' path in place. SND_SYNC returns only after the sound ends.
	''' </summary>
	Public Sub PlayWAVfile()
		If Sound = True Then
			WAV_FileName = strPath & "/WAV/" & WAV_FileName
            sndPlaySound(WAV_FileName, SND_SYNC)
		End If
	End Sub
	
	''' <summary>
	''' Works like PlayWAVfile, but plays even when Sound is False.
	''' </summary>
	Public Sub PlayExitWAVfile()
		WAV_FileName = strPath & "/WAV/" & WAV_FileName
        sndPlaySound(WAV_FileName, SND_SYNC)
	End Sub 
	
	Sub Main()
		MainForm.ShowDialog()
	End Sub
End Module
