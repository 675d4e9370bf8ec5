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
    ''' <summary>
    ''' This is the entry point. Application.Run shows the new form and runs the message loop on
    ''' this thread. It returns only after that form closes, so closing the form ends the program.
    ''' </summary>
    Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. Its handler can
    ''' therefore update labels and buttons directly, but a slow handler freezes the whole form
    ''' until it returns.
    ''' </summary>
    Friend WithEvents StartupTimer As System.Windows.Forms.Timer
    Friend WithEvents lbl_Compliments As System.Windows.Forms.Label
    Friend WithEvents button_Minus As System.Windows.Forms.Button
    Friend WithEvents mnu_Int_Register As System.Windows.Forms.MenuItem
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
    Friend WithEvents lbl_Cards_Left_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cards_Left_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Total_Cards As System.Windows.Forms.Label
    Friend WithEvents mnu_Int_BJ As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Cards_Seen_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cards_Seen_2 As System.Windows.Forms.Label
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.mnu = New System.Windows.Forms.MainMenu
        Me.mnu_File = New System.Windows.Forms.MenuItem
        Me.mnu_File_NewCount = New System.Windows.Forms.MenuItem
        Me.mnu_File_StartCount = New System.Windows.Forms.MenuItem
        Me.mnu_File_TrueCount = New System.Windows.Forms.MenuItem
        Me.mnu_File_PauseCount = New System.Windows.Forms.MenuItem
        Me.mnu_File_HaltCount = New System.Windows.Forms.MenuItem
        Me.mnu_File_Seperator = New System.Windows.Forms.MenuItem
        Me.mnu_File_Reset = New System.Windows.Forms.MenuItem
        Me.mnu_Opt = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardAction = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardAction_Auto = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardAction_Manual = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_1 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_2 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_3 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_4 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_5 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_6 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_7 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_8 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_9 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_CardSpeed_10 = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_Seperator = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_Sound = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_Sound_On = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_Sound_Off = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_xSound = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_xSound_None = New System.Windows.Forms.MenuItem
        Me.mnu_Opt_xSound_LDay = New System.Windows.Forms.MenuItem
        Me.mnu_Int = New System.Windows.Forms.MenuItem
        Me.mnu_Int_Register = New System.Windows.Forms.MenuItem
        Me.mnu_Int_Website = New System.Windows.Forms.MenuItem
        Me.mnu_Int_Seperator = New System.Windows.Forms.MenuItem
        Me.mnu_Int_BJ = New System.Windows.Forms.MenuItem
        Me.mnu_Int_BJ_Basics = New System.Windows.Forms.MenuItem
        Me.mnu_Int_BJ_Tips = New System.Windows.Forms.MenuItem
        Me.mnu_Int_BJ_Odds = New System.Windows.Forms.MenuItem
        Me.mnu_Int_BJ_Strategy = New System.Windows.Forms.MenuItem
        Me.mnu_Int_Programmers = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnu_Int_Browser = New System.Windows.Forms.MenuItem
        Me.mnu_Help = New System.Windows.Forms.MenuItem
        Me.mnu_Help_Contents = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnu_Help_About = New System.Windows.Forms.MenuItem
        Me.mnu_Exit = New System.Windows.Forms.MenuItem
        Me.cMNU = New System.Windows.Forms.ContextMenu
        Me.cMNU_BJ = New System.Windows.Forms.MenuItem
        Me.cMNU_BJ_Basics = New System.Windows.Forms.MenuItem
        Me.cMNU_BJ_Tips = New System.Windows.Forms.MenuItem
        Me.cMNU_Sep_1 = New System.Windows.Forms.MenuItem
        Me.cMNU_BJ_Odds = New System.Windows.Forms.MenuItem
        Me.cMNU_BJ_Strategy = New System.Windows.Forms.MenuItem
        Me.StartupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.pic_BJ = New System.Windows.Forms.PictureBox
        Me.pic_Hold_BJ = New System.Windows.Forms.PictureBox
        Me.picbox_Card_Holder = New System.Windows.Forms.PictureBox
        Me.picbox_Icon = New System.Windows.Forms.PictureBox
        Me.lbl_Compliments = New System.Windows.Forms.Label
        Me.button_Plus = New System.Windows.Forms.Button
        Me.button_Zero = New System.Windows.Forms.Button
        Me.button_Minus = New System.Windows.Forms.Button
        Me.lbl_Plus = New System.Windows.Forms.Label
        Me.lbl_Zero = New System.Windows.Forms.Label
        Me.lbl_Minus = New System.Windows.Forms.Label
        Me.lbl_Button_Recess = New System.Windows.Forms.Label
        Me.lbl_Card_Cnt_1 = New System.Windows.Forms.Label
        Me.lbl_Card_Cnt_2 = New System.Windows.Forms.Label
        Me.lbl_Card_Count = New System.Windows.Forms.Label
        Me.lbl_Decks_Used_1 = New System.Windows.Forms.Label
        Me.lbl_Decks_Used_2 = New System.Windows.Forms.Label
        Me.lbl_Deck_Count = New System.Windows.Forms.Label
        Me.lbl_Cards_Seen_1 = New System.Windows.Forms.Label
        Me.lbl_Cards_Seen_2 = New System.Windows.Forms.Label
        Me.lbl_Total_Cards = New System.Windows.Forms.Label
        Me.lbl_Cards_Left_1 = New System.Windows.Forms.Label
        Me.lbl_Cards_Left_2 = New System.Windows.Forms.Label
        Me.lbl_Cards_Left = New System.Windows.Forms.Label
        Me.lbl_Divider = New System.Windows.Forms.Label
        Me.lbl_Strategy = New System.Windows.Forms.Label
        Me.lbl_Action = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb_1_Deck = New System.Windows.Forms.RadioButton
        Me.rb_2_Decks = New System.Windows.Forms.RadioButton
        Me.rb_6_Decks = New System.Windows.Forms.RadioButton
        Me.rb_8_Decks = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rb_Conservative = New System.Windows.Forms.RadioButton
        Me.rb_Aggressive = New System.Windows.Forms.RadioButton
        Me.button_Start = New System.Windows.Forms.Button
        Me.button_New_Count = New System.Windows.Forms.Button
        Me.button_True_Count = New System.Windows.Forms.Button
        Me.button_Pause_Count = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnu
        '
        Me.mnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_File, Me.mnu_Opt, Me.mnu_Int, Me.mnu_Help, Me.mnu_Exit})
        '
        'mnu_File
        '
        Me.mnu_File.Index = 0
        Me.mnu_File.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_File_NewCount, Me.mnu_File_StartCount, Me.mnu_File_TrueCount, Me.mnu_File_PauseCount, Me.mnu_File_HaltCount, Me.mnu_File_Seperator, Me.mnu_File_Reset})
        Me.mnu_File.Text = "&File"
        Me.mnu_File_NewCount.Index = 0
        Me.mnu_File_NewCount.Text = "&New Count"
        Me.mnu_File_StartCount.Index = 1
        Me.mnu_File_StartCount.Text = "&Start Count"
        Me.mnu_File_TrueCount.Index = 2
        Me.mnu_File_TrueCount.Text = "&True Count"
        Me.mnu_File_PauseCount.Index = 3
        Me.mnu_File_PauseCount.Text = "&Pause Count"
        Me.mnu_File_HaltCount.Index = 4
        Me.mnu_File_HaltCount.Text = "&Halt Count"
        Me.mnu_File_Seperator.Index = 5
        Me.mnu_File_Seperator.Text = "-"
        Me.mnu_File_Reset.Index = 6
        Me.mnu_File_Reset.Text = "&Reset"
        '
        'mnu_Opt
        '
        Me.mnu_Opt.Index = 1
        Me.mnu_Opt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Opt_CardAction, Me.mnu_Opt_CardSpeed, Me.mnu_Opt_Seperator, Me.mnu_Opt_Sound, Me.mnu_Opt_xSound})
        Me.mnu_Opt.Text = "&Options"
        Me.mnu_Opt_CardAction.Index = 0
        Me.mnu_Opt_CardAction.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Opt_CardAction_Auto, Me.mnu_Opt_CardAction_Manual})
        Me.mnu_Opt_CardAction.Text = "Card &Action"
        Me.mnu_Opt_CardAction_Auto.Index = 0
        Me.mnu_Opt_CardAction_Auto.RadioCheck = True
        Me.mnu_Opt_CardAction_Auto.Text = "&Automatic"
        Me.mnu_Opt_CardAction_Manual.Index = 1
        Me.mnu_Opt_CardAction_Manual.RadioCheck = True
        Me.mnu_Opt_CardAction_Manual.Text = "&Manual"
        Me.mnu_Opt_CardSpeed.Index = 1
        Me.mnu_Opt_CardSpeed.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Opt_CardSpeed_1, Me.mnu_Opt_CardSpeed_2, Me.mnu_Opt_CardSpeed_3, Me.mnu_Opt_CardSpeed_4, Me.mnu_Opt_CardSpeed_5, Me.mnu_Opt_CardSpeed_6, Me.mnu_Opt_CardSpeed_7, Me.mnu_Opt_CardSpeed_8, Me.mnu_Opt_CardSpeed_9, Me.mnu_Opt_CardSpeed_10})
        Me.mnu_Opt_CardSpeed.Text = "Card &Speed"
        Me.mnu_Opt_CardSpeed_1.Index = 0
        Me.mnu_Opt_CardSpeed_1.RadioCheck = True
        Me.mnu_Opt_CardSpeed_1.Text = "1 Second"
        Me.mnu_Opt_CardSpeed_2.Index = 1
        Me.mnu_Opt_CardSpeed_2.RadioCheck = True
        Me.mnu_Opt_CardSpeed_2.Text = "2 Seconds"
        Me.mnu_Opt_CardSpeed_3.Index = 2
        Me.mnu_Opt_CardSpeed_3.RadioCheck = True
        Me.mnu_Opt_CardSpeed_3.Text = "3 Seconds"
        Me.mnu_Opt_CardSpeed_4.Index = 3
        Me.mnu_Opt_CardSpeed_4.RadioCheck = True
        Me.mnu_Opt_CardSpeed_4.Text = "4 Seconds"
        Me.mnu_Opt_CardSpeed_5.Index = 4
        Me.mnu_Opt_CardSpeed_5.RadioCheck = True
        Me.mnu_Opt_CardSpeed_5.Text = "5 Seconds"
        Me.mnu_Opt_CardSpeed_6.Index = 5
        Me.mnu_Opt_CardSpeed_6.RadioCheck = True
        Me.mnu_Opt_CardSpeed_6.Text = "6 Seconds"
        Me.mnu_Opt_CardSpeed_7.Index = 6
        Me.mnu_Opt_CardSpeed_7.RadioCheck = True
        Me.mnu_Opt_CardSpeed_7.Text = "7 Seconds"
        Me.mnu_Opt_CardSpeed_8.Index = 7
        Me.mnu_Opt_CardSpeed_8.RadioCheck = True
        Me.mnu_Opt_CardSpeed_8.Text = "8 Seconds"
        Me.mnu_Opt_CardSpeed_9.Index = 8
        Me.mnu_Opt_CardSpeed_9.RadioCheck = True
        Me.mnu_Opt_CardSpeed_9.Text = "9 Seconds"
        Me.mnu_Opt_CardSpeed_10.Index = 9
        Me.mnu_Opt_CardSpeed_10.RadioCheck = True
        Me.mnu_Opt_CardSpeed_10.Text = "10 Seconds"
        Me.mnu_Opt_Seperator.Index = 2
        Me.mnu_Opt_Seperator.Text = "-"
        Me.mnu_Opt_Sound.Index = 3
        Me.mnu_Opt_Sound.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Opt_Sound_On, Me.mnu_Opt_Sound_Off})
        Me.mnu_Opt_Sound.Text = "S&ound"
        Me.mnu_Opt_Sound_On.Index = 0
        Me.mnu_Opt_Sound_On.Text = "Turn Sound On"
        Me.mnu_Opt_Sound_Off.Index = 1
        Me.mnu_Opt_Sound_Off.Text = "Turn Sound Off"
        Me.mnu_Opt_xSound.Index = 4
        Me.mnu_Opt_xSound.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Opt_xSound_None, Me.mnu_Opt_xSound_LDay})
        Me.mnu_Opt_xSound.Text = "&Exit Sound"
        Me.mnu_Opt_xSound_None.Index = 0
        Me.mnu_Opt_xSound_None.RadioCheck = True
        Me.mnu_Opt_xSound_None.Text = "None"
        Me.mnu_Opt_xSound_LDay.Index = 1
        Me.mnu_Opt_xSound_LDay.RadioCheck = True
        Me.mnu_Opt_xSound_LDay.Text = "Lucky Day"
        '
        'mnu_Int
        '
        Me.mnu_Int.Index = 2
        Me.mnu_Int.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Int_Register, Me.mnu_Int_Website, Me.mnu_Int_Seperator, Me.mnu_Int_BJ, Me.mnu_Int_Programmers, Me.MenuItem2, Me.mnu_Int_Browser})
        Me.mnu_Int.Text = "&Internet"
        Me.mnu_Int_Register.Index = 0
        Me.mnu_Int_Register.Text = "&Register Now"
        Me.mnu_Int_Website.Index = 1
        Me.mnu_Int_Website.Text = "&Website"
        Me.mnu_Int_Seperator.Index = 2
        Me.mnu_Int_Seperator.Text = "-"
        Me.mnu_Int_BJ.Index = 3
        Me.mnu_Int_BJ.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Int_BJ_Basics, Me.mnu_Int_BJ_Tips, Me.mnu_Int_BJ_Odds, Me.mnu_Int_BJ_Strategy})
        Me.mnu_Int_BJ.Text = "&Blackjack"
        Me.mnu_Int_BJ_Basics.Index = 0
        Me.mnu_Int_BJ_Basics.Text = "Basics"
        Me.mnu_Int_BJ_Tips.Index = 1
        Me.mnu_Int_BJ_Tips.Text = "Tips"
        Me.mnu_Int_BJ_Odds.Index = 2
        Me.mnu_Int_BJ_Odds.Text = "Odds"
        Me.mnu_Int_BJ_Strategy.Index = 3
        Me.mnu_Int_BJ_Strategy.Text = "Strategy"
        Me.mnu_Int_Programmers.Index = 4
        Me.mnu_Int_Programmers.Text = "&Programmers"
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        Me.mnu_Int_Browser.Index = 6
        Me.mnu_Int_Browser.Text = "Browser &Setup"
        '
        'mnu_Help
        '
        Me.mnu_Help.Index = 3
        Me.mnu_Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_Help_Contents, Me.MenuItem3, Me.mnu_Help_About})
        Me.mnu_Help.Text = "&Help"
        Me.mnu_Help_Contents.Index = 0
        Me.mnu_Help_Contents.Text = "&Contents"
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        Me.mnu_Help_About.Index = 2
        Me.mnu_Help_About.Text = "&About"
        '
        'mnu_Exit
        '
        Me.mnu_Exit.Index = 4
        Me.mnu_Exit.Text = "E&xit"
        '
        'cMNU
        '
        Me.cMNU.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cMNU_BJ})
        Me.cMNU_BJ.Index = 0
        Me.cMNU_BJ.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cMNU_BJ_Basics, Me.cMNU_BJ_Tips, Me.cMNU_Sep_1, Me.cMNU_BJ_Odds, Me.cMNU_BJ_Strategy})
        Me.cMNU_BJ.Text = "Blackjack"
        Me.cMNU_BJ_Basics.Index = 0
        Me.cMNU_BJ_Basics.Text = "Basics"
        Me.cMNU_BJ_Tips.Index = 1
        Me.cMNU_BJ_Tips.Text = "Tips"
        Me.cMNU_Sep_1.Index = 2
        Me.cMNU_Sep_1.Text = "-"
        Me.cMNU_BJ_Odds.Index = 3
        Me.cMNU_BJ_Odds.Text = "Odds"
        Me.cMNU_BJ_Strategy.Index = 4
        Me.cMNU_BJ_Strategy.Text = "Strategy"
        '
        'StartupTimer
        '
        Me.StartupTimer.Interval = 500
        '
        'CardTimer
        '
        Me.CardTimer.Interval = 500
        '
        'pic_BJ
        '
        Me.pic_BJ.Image = CType(resources.GetObject("pic_BJ.Image"), System.Drawing.Image)
        Me.pic_BJ.Location = New System.Drawing.Point(24, 28)
        Me.pic_BJ.Name = "pic_BJ"
        Me.pic_BJ.Size = New System.Drawing.Size(71, 96)
        Me.pic_BJ.TabIndex = 0
        Me.pic_BJ.TabStop = False
        '
        'pic_Hold_BJ
        '
        Me.pic_Hold_BJ.Image = CType(resources.GetObject("pic_Hold_BJ.Image"), System.Drawing.Image)
        Me.pic_Hold_BJ.Location = New System.Drawing.Point(24, 28)
        Me.pic_Hold_BJ.Name = "pic_Hold_BJ"
        Me.pic_Hold_BJ.Size = New System.Drawing.Size(71, 96)
        Me.pic_Hold_BJ.TabIndex = 1
        Me.pic_Hold_BJ.TabStop = False
        Me.pic_Hold_BJ.Visible = False
        '
        'picbox_Card_Holder
        '
        Me.picbox_Card_Holder.BackColor = System.Drawing.Color.DarkGreen
        Me.picbox_Card_Holder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picbox_Card_Holder.Location = New System.Drawing.Point(12, 12)
        Me.picbox_Card_Holder.Name = "picbox_Card_Holder"
        Me.picbox_Card_Holder.Size = New System.Drawing.Size(95, 128)
        Me.picbox_Card_Holder.TabIndex = 2
        Me.picbox_Card_Holder.TabStop = False
        '
        'picbox_Icon
        '
        Me.picbox_Icon.Image = CType(resources.GetObject("picbox_Icon.Image"), System.Drawing.Image)
        Me.picbox_Icon.Location = New System.Drawing.Point(12, 146)
        Me.picbox_Icon.Name = "picbox_Icon"
        Me.picbox_Icon.Size = New System.Drawing.Size(32, 32)
        Me.picbox_Icon.TabIndex = 3
        Me.picbox_Icon.TabStop = False
        '
        'lbl_Compliments
        '
        Me.lbl_Compliments.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_Compliments.Location = New System.Drawing.Point(52, 154)
        Me.lbl_Compliments.Name = "lbl_Compliments"
        Me.lbl_Compliments.Size = New System.Drawing.Size(356, 16)
        Me.lbl_Compliments.TabIndex = 4
        Me.lbl_Compliments.Text = "Shareware Version - Compliments of SampleSoft.example"
        Me.lbl_Compliments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'button_Plus
        '
        Me.button_Plus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_Plus.Location = New System.Drawing.Point(124, 22)
        Me.button_Plus.Name = "button_Plus"
        Me.button_Plus.Size = New System.Drawing.Size(44, 30)
        Me.button_Plus.TabIndex = 5
        Me.button_Plus.Text = "+ 1"
        '
        'button_Zero
        '
        Me.button_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_Zero.Location = New System.Drawing.Point(124, 61)
        Me.button_Zero.Name = "button_Zero"
        Me.button_Zero.Size = New System.Drawing.Size(44, 30)
        Me.button_Zero.TabIndex = 6
        Me.button_Zero.Text = "0"
        '
        'button_Minus
        '
        Me.button_Minus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_Minus.Location = New System.Drawing.Point(124, 100)
        Me.button_Minus.Name = "button_Minus"
        Me.button_Minus.Size = New System.Drawing.Size(44, 30)
        Me.button_Minus.TabIndex = 7
        Me.button_Minus.Text = "- 1"
        '
        'lbl_Plus
        '
        Me.lbl_Plus.Location = New System.Drawing.Point(174, 29)
        Me.lbl_Plus.Name = "lbl_Plus"
        Me.lbl_Plus.Size = New System.Drawing.Size(90, 16)
        Me.lbl_Plus.TabIndex = 8
        Me.lbl_Plus.Text = "2  3  4  5  6"
        '
        'lbl_Zero
        '
        Me.lbl_Zero.Location = New System.Drawing.Point(174, 68)
        Me.lbl_Zero.Name = "lbl_Zero"
        Me.lbl_Zero.Size = New System.Drawing.Size(90, 16)
        Me.lbl_Zero.TabIndex = 9
        Me.lbl_Zero.Text = "7  8  9"
        '
        'lbl_Minus
        '
        Me.lbl_Minus.Location = New System.Drawing.Point(174, 107)
        Me.lbl_Minus.Name = "lbl_Minus"
        Me.lbl_Minus.Size = New System.Drawing.Size(90, 16)
        Me.lbl_Minus.TabIndex = 10
        Me.lbl_Minus.Text = "10  J  Q  K  A"
        '
        'lbl_Button_Recess
        '
        Me.lbl_Button_Recess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Button_Recess.Location = New System.Drawing.Point(116, 12)
        Me.lbl_Button_Recess.Name = "lbl_Button_Recess"
        Me.lbl_Button_Recess.Size = New System.Drawing.Size(156, 128)
        Me.lbl_Button_Recess.TabIndex = 11
        '
        'lbl_Card_Cnt_1
        '
        Me.lbl_Card_Cnt_1.Location = New System.Drawing.Point(284, 10)
        Me.lbl_Card_Cnt_1.Name = "lbl_Card_Cnt_1"
        Me.lbl_Card_Cnt_1.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Card_Cnt_1.TabIndex = 12
        Me.lbl_Card_Cnt_1.Text = "Card"
        Me.lbl_Card_Cnt_2.Location = New System.Drawing.Point(284, 25)
        Me.lbl_Card_Cnt_2.Name = "lbl_Card_Cnt_2"
        Me.lbl_Card_Cnt_2.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Card_Cnt_2.TabIndex = 13
        Me.lbl_Card_Cnt_2.Text = "Count"
        '
        'lbl_Card_Count
        '
        Me.lbl_Card_Count.BackColor = System.Drawing.Color.Linen
        Me.lbl_Card_Count.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Card_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Card_Count.Location = New System.Drawing.Point(338, 12)
        Me.lbl_Card_Count.Name = "lbl_Card_Count"
        Me.lbl_Card_Count.Size = New System.Drawing.Size(70, 28)
        Me.lbl_Card_Count.TabIndex = 14
        Me.lbl_Card_Count.Text = "0"
        Me.lbl_Card_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Decks_Used_1
        '
        Me.lbl_Decks_Used_1.Location = New System.Drawing.Point(284, 43)
        Me.lbl_Decks_Used_1.Name = "lbl_Decks_Used_1"
        Me.lbl_Decks_Used_1.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Decks_Used_1.TabIndex = 15
        Me.lbl_Decks_Used_1.Text = "Decks"
        Me.lbl_Decks_Used_2.Location = New System.Drawing.Point(284, 58)
        Me.lbl_Decks_Used_2.Name = "lbl_Decks_Used_2"
        Me.lbl_Decks_Used_2.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Decks_Used_2.TabIndex = 16
        Me.lbl_Decks_Used_2.Text = "Used"
        '
        'lbl_Deck_Count
        '
        Me.lbl_Deck_Count.BackColor = System.Drawing.Color.Linen
        Me.lbl_Deck_Count.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Deck_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Deck_Count.Location = New System.Drawing.Point(338, 45)
        Me.lbl_Deck_Count.Name = "lbl_Deck_Count"
        Me.lbl_Deck_Count.Size = New System.Drawing.Size(70, 28)
        Me.lbl_Deck_Count.TabIndex = 17
        Me.lbl_Deck_Count.Text = "0"
        Me.lbl_Deck_Count.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Cards_Seen_1
        '
        Me.lbl_Cards_Seen_1.Location = New System.Drawing.Point(284, 76)
        Me.lbl_Cards_Seen_1.Name = "lbl_Cards_Seen_1"
        Me.lbl_Cards_Seen_1.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Cards_Seen_1.TabIndex = 18
        Me.lbl_Cards_Seen_1.Text = "Cards"
        Me.lbl_Cards_Seen_2.Location = New System.Drawing.Point(284, 91)
        Me.lbl_Cards_Seen_2.Name = "lbl_Cards_Seen_2"
        Me.lbl_Cards_Seen_2.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Cards_Seen_2.TabIndex = 19
        Me.lbl_Cards_Seen_2.Text = "Seen"
        '
        'lbl_Total_Cards
        '
        Me.lbl_Total_Cards.BackColor = System.Drawing.Color.Linen
        Me.lbl_Total_Cards.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Total_Cards.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Total_Cards.Location = New System.Drawing.Point(338, 78)
        Me.lbl_Total_Cards.Name = "lbl_Total_Cards"
        Me.lbl_Total_Cards.Size = New System.Drawing.Size(70, 28)
        Me.lbl_Total_Cards.TabIndex = 20
        Me.lbl_Total_Cards.Text = "0"
        Me.lbl_Total_Cards.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Cards_Left_1
        '
        Me.lbl_Cards_Left_1.Location = New System.Drawing.Point(284, 109)
        Me.lbl_Cards_Left_1.Name = "lbl_Cards_Left_1"
        Me.lbl_Cards_Left_1.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Cards_Left_1.TabIndex = 21
        Me.lbl_Cards_Left_1.Text = "Cards"
        Me.lbl_Cards_Left_2.Location = New System.Drawing.Point(284, 124)
        Me.lbl_Cards_Left_2.Name = "lbl_Cards_Left_2"
        Me.lbl_Cards_Left_2.Size = New System.Drawing.Size(50, 16)
        Me.lbl_Cards_Left_2.TabIndex = 22
        Me.lbl_Cards_Left_2.Text = "Left"
        '
        'lbl_Cards_Left
        '
        Me.lbl_Cards_Left.BackColor = System.Drawing.Color.Linen
        Me.lbl_Cards_Left.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Cards_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cards_Left.Location = New System.Drawing.Point(338, 111)
        Me.lbl_Cards_Left.Name = "lbl_Cards_Left"
        Me.lbl_Cards_Left.Size = New System.Drawing.Size(70, 28)
        Me.lbl_Cards_Left.TabIndex = 23
        Me.lbl_Cards_Left.Text = "0"
        Me.lbl_Cards_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Divider
        '
        Me.lbl_Divider.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Divider.Location = New System.Drawing.Point(12, 184)
        Me.lbl_Divider.Name = "lbl_Divider"
        Me.lbl_Divider.Size = New System.Drawing.Size(396, 2)
        Me.lbl_Divider.TabIndex = 24
        '
        'lbl_Strategy
        '
        Me.lbl_Strategy.Location = New System.Drawing.Point(12, 197)
        Me.lbl_Strategy.Name = "lbl_Strategy"
        Me.lbl_Strategy.Size = New System.Drawing.Size(100, 16)
        Me.lbl_Strategy.TabIndex = 25
        Me.lbl_Strategy.Text = "Betting Strategy:"
        '
        'lbl_Action
        '
        Me.lbl_Action.BackColor = System.Drawing.Color.Linen
        Me.lbl_Action.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Action.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Action.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_Action.Location = New System.Drawing.Point(116, 192)
        Me.lbl_Action.Name = "lbl_Action"
        Me.lbl_Action.Size = New System.Drawing.Size(292, 24)
        Me.lbl_Action.TabIndex = 26
        Me.lbl_Action.Text = "Ready for Count"
        Me.lbl_Action.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_1_Deck)
        Me.GroupBox1.Controls.Add(Me.rb_2_Decks)
        Me.GroupBox1.Controls.Add(Me.rb_6_Decks)
        Me.GroupBox1.Controls.Add(Me.rb_8_Decks)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 224)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(196, 64)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Number of Decks"
        '
        'rb_1_Deck
        '
        Me.rb_1_Deck.Checked = True
        Me.rb_1_Deck.Location = New System.Drawing.Point(10, 16)
        Me.rb_1_Deck.Name = "rb_1_Deck"
        Me.rb_1_Deck.Size = New System.Drawing.Size(80, 20)
        Me.rb_1_Deck.TabIndex = 0
        Me.rb_1_Deck.TabStop = True
        Me.rb_1_Deck.Text = "1 Deck"
        Me.rb_2_Decks.Location = New System.Drawing.Point(100, 16)
        Me.rb_2_Decks.Name = "rb_2_Decks"
        Me.rb_2_Decks.Size = New System.Drawing.Size(80, 20)
        Me.rb_2_Decks.TabIndex = 1
        Me.rb_2_Decks.Text = "2 Decks"
        Me.rb_6_Decks.Location = New System.Drawing.Point(10, 38)
        Me.rb_6_Decks.Name = "rb_6_Decks"
        Me.rb_6_Decks.Size = New System.Drawing.Size(80, 20)
        Me.rb_6_Decks.TabIndex = 2
        Me.rb_6_Decks.Text = "6 Decks"
        Me.rb_8_Decks.Location = New System.Drawing.Point(100, 38)
        Me.rb_8_Decks.Name = "rb_8_Decks"
        Me.rb_8_Decks.Size = New System.Drawing.Size(80, 20)
        Me.rb_8_Decks.TabIndex = 3
        Me.rb_8_Decks.Text = "8 Decks"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb_Conservative)
        Me.GroupBox2.Controls.Add(Me.rb_Aggressive)
        Me.GroupBox2.Location = New System.Drawing.Point(216, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 64)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Betting Style"
        '
        'rb_Conservative
        '
        Me.rb_Conservative.Checked = True
        Me.rb_Conservative.Location = New System.Drawing.Point(10, 16)
        Me.rb_Conservative.Name = "rb_Conservative"
        Me.rb_Conservative.Size = New System.Drawing.Size(170, 20)
        Me.rb_Conservative.TabIndex = 0
        Me.rb_Conservative.TabStop = True
        Me.rb_Conservative.Text = "Conservative"
        Me.rb_Aggressive.Location = New System.Drawing.Point(10, 38)
        Me.rb_Aggressive.Name = "rb_Aggressive"
        Me.rb_Aggressive.Size = New System.Drawing.Size(170, 20)
        Me.rb_Aggressive.TabIndex = 1
        Me.rb_Aggressive.Text = "Aggressive"
        '
        'button_Start
        '
        Me.button_Start.Location = New System.Drawing.Point(12, 296)
        Me.button_Start.Name = "button_Start"
        Me.button_Start.Size = New System.Drawing.Size(96, 26)
        Me.button_Start.TabIndex = 29
        Me.button_Start.Text = "Start Count"
        '
        'button_New_Count
        '
        Me.button_New_Count.Location = New System.Drawing.Point(112, 296)
        Me.button_New_Count.Name = "button_New_Count"
        Me.button_New_Count.Size = New System.Drawing.Size(96, 26)
        Me.button_New_Count.TabIndex = 30
        Me.button_New_Count.Text = "New Count"
        '
        'button_True_Count
        '
        Me.button_True_Count.Location = New System.Drawing.Point(212, 296)
        Me.button_True_Count.Name = "button_True_Count"
        Me.button_True_Count.Size = New System.Drawing.Size(96, 26)
        Me.button_True_Count.TabIndex = 31
        Me.button_True_Count.Text = "True Count"
        '
        'button_Pause_Count
        '
        Me.button_Pause_Count.Location = New System.Drawing.Point(312, 296)
        Me.button_Pause_Count.Name = "button_Pause_Count"
        Me.button_Pause_Count.Size = New System.Drawing.Size(96, 26)
        Me.button_Pause_Count.TabIndex = 32
        Me.button_Pause_Count.Text = "- Pause - Count"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(420, 332)
        Me.ContextMenu = Me.cMNU
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pic_BJ, Me.pic_Hold_BJ, Me.picbox_Card_Holder, Me.picbox_Icon, Me.lbl_Compliments, Me.button_Plus, Me.button_Zero, Me.button_Minus, Me.lbl_Plus, Me.lbl_Zero, Me.lbl_Minus, Me.lbl_Button_Recess, Me.lbl_Card_Cnt_1, Me.lbl_Card_Cnt_2, Me.lbl_Card_Count, Me.lbl_Decks_Used_1, Me.lbl_Decks_Used_2, Me.lbl_Deck_Count, Me.lbl_Cards_Seen_1, Me.lbl_Cards_Seen_2, Me.lbl_Total_Cards, Me.lbl_Cards_Left_1, Me.lbl_Cards_Left_2, Me.lbl_Cards_Left, Me.lbl_Divider, Me.lbl_Strategy, Me.lbl_Action, Me.GroupBox1, Me.GroupBox2, Me.button_Start, Me.button_New_Count, Me.button_True_Count, Me.button_Pause_Count})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mnu
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blackjack Card Counting Pro - Shareware"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
