Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' The Windows Forms designer maintains this region and may rewrite it, so changes made here by
    ''' hand can be lost.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control here is declared WithEvents so handlers can attach through Handles clauses.
    ''' Renaming a field means renaming it in each Handles clause that names it. Assigning a new
    ''' object to one of these fields moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents mnu_Int_Programmers As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
#Region "    Main"
    ''' <summary>
    ''' This is the entry point. Application.Run shows the new form and runs the message loop on
    ''' this thread. It returns only after that form closes, so closing the form ends the program.
    ''' </summary>
    Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub
#End Region
#Region "    Startup"
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. Its handler can
    ''' therefore update labels and buttons directly, but a slow handler freezes the whole form
    ''' until it returns.
    ''' </summary>
    Friend WithEvents StartupTimer As System.Windows.Forms.Timer
#End Region
#Region "    Registration"
    Friend WithEvents lbl_Compliments As System.Windows.Forms.Label
    Friend WithEvents button_Minus As System.Windows.Forms.Button
    Friend WithEvents mnu_Int_Register As System.Windows.Forms.MenuItem
#End Region
    Friend WithEvents lbl_Minus As System.Windows.Forms.Label
    Friend WithEvents button_Plus As System.Windows.Forms.Button
    Friend WithEvents button_Zero As System.Windows.Forms.Button
    Friend WithEvents lbl_Plus As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Zero As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_1_Deck As System.Windows.Forms.RadioButton
    Friend WithEvents mnu_File_Reset As System.Windows.Forms.MenuItem
    Friend WithEvents rb_2_Decks As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Card_Count As System.Windows.Forms.Label
    Friend WithEvents lbl_Deck_Count As System.Windows.Forms.Label
    Friend WithEvents mnu_File_Seperator As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Action As System.Windows.Forms.Label
    Friend WithEvents mnu As System.Windows.Forms.MainMenu
    Friend WithEvents button_New_Count As System.Windows.Forms.Button
    Friend WithEvents mnu_Help As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_File_HaltCount As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Help_About As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Conservative As System.Windows.Forms.RadioButton
    Friend WithEvents mnu_File_PauseCount As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_File_TrueCount As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed_1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed_2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed_3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed_4 As System.Windows.Forms.MenuItem
    Friend WithEvents rb_Aggressive As System.Windows.Forms.RadioButton
    Friend WithEvents mnu_Opt_CardSpeed_5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed_6 As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Strategy As System.Windows.Forms.Label
    Friend WithEvents mnu_Opt_CardSpeed_7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed_8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardSpeed_9 As System.Windows.Forms.MenuItem
    Friend WithEvents rb_6_Decks As System.Windows.Forms.RadioButton
    Friend WithEvents mnu_Opt_CardSpeed_10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_Sound As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_Sound_On As System.Windows.Forms.MenuItem
    Friend WithEvents rb_8_Decks As System.Windows.Forms.RadioButton
    Friend WithEvents mnu_Opt_Sound_Off As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_xSound As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_xSound_None As System.Windows.Forms.MenuItem
    Friend WithEvents button_True_Count As System.Windows.Forms.Button
    Friend WithEvents lbl_Divider As System.Windows.Forms.Label
    Friend WithEvents mnu_Opt_xSound_LDay As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_File As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_File_NewCount As System.Windows.Forms.MenuItem
    Friend WithEvents cMNU As System.Windows.Forms.ContextMenu
    Friend WithEvents cMNU_BJ_Basics As System.Windows.Forms.MenuItem
    Friend WithEvents cMNU_BJ_Tips As System.Windows.Forms.MenuItem
    Friend WithEvents cMNU_BJ_Odds As System.Windows.Forms.MenuItem
    Friend WithEvents cMNU_BJ_Strategy As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_File_StartCount As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardAction_Auto As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardAction_Manual As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_CardAction As System.Windows.Forms.MenuItem
    Friend WithEvents pic_Hold_BJ As System.Windows.Forms.PictureBox
    Friend WithEvents pic_BJ As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_Int As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Cards_Left As System.Windows.Forms.Label
    Friend WithEvents button_Pause_Count As System.Windows.Forms.Button
    Friend WithEvents picbox_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_Int_Website As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_LeftCards As System.Windows.Forms.Label
    Friend WithEvents lbl_CardsLeft As System.Windows.Forms.Label
    Friend WithEvents lbl_Total_Cards As System.Windows.Forms.Label
    Friend WithEvents mnu_Int_BJ As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Total_Card As System.Windows.Forms.Label
    Friend WithEvents lbl_Card_Total As System.Windows.Forms.Label
    Friend WithEvents lbl_Button_Recess As System.Windows.Forms.Label
    Friend WithEvents mnu_Int_BJ_Basics As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Decks_Used_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Card_Cnt_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Decks_Used_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Card_Cnt_1 As System.Windows.Forms.Label
    Friend WithEvents mnu_Int_BJ_Tips As System.Windows.Forms.MenuItem
    Friend WithEvents button_Start As System.Windows.Forms.Button
    Friend WithEvents picbox_Card_Holder As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_Int_Seperator As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Int_BJ_Odds As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Opt_Seperator As System.Windows.Forms.MenuItem
    Friend WithEvents cMNU_Sep_1 As System.Windows.Forms.MenuItem
    Friend WithEvents cMNU_BJ As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Int_BJ_Strategy As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This timer follows the same thread rule as the startup timer. Ticks, button clicks and menu
    ''' clicks are handled one after another on one thread, never in parallel.
    ''' </summary>
    Friend WithEvents CardTimer As System.Windows.Forms.Timer
    Friend WithEvents mnu_Help_Contents As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Int_Browser As System.Windows.Forms.MenuItem
#End Region
End Class
