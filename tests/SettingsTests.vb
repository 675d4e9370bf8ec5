''' <summary>The start, the Options menu, File > Reset, Browser Setup and the help file.</summary>
Public Class SettingsTests

    <Fact> Sub Start_reads_the_settings_then_shows_the_register_notice_and_Form2()
        ' The files are written before Form1 is built because the start reads them; each holds a
        ' value and a comma, with booleans as #TRUE#/#FALSE# and strings in quotes.
        File.WriteAllText(Path.Combine(CurDir(), "Data", "sound.dat"), "#FALSE#,")
        File.WriteAllText(Path.Combine(CurDir(), "Data", "browser.dat"), """my-browser"",")
        File.WriteAllText(Path.Combine(CurDir(), "Data", "timer.dat"), "2000,")
        NumCards = 0
        Using f As New Form1
            ' The startup work runs from StartupTimer after Show, so waiting for that timer to
            ' stop lets Answer collect everything shown, while the handler closes Form2.
            Dim seen = Answer(Sub()
                                  f.Show()
                                  WaitFor(Function() Not f.StartupTimer.Enabled)
                              End Sub, Sub(d) CType(d, Form2).btn_Close.PerformClick())
            ' Exactly two things are shown, in order: the register notice, then Form2.
            Assert.Equal(2, seen.Count)
            Assert.StartsWith("Register Information|To register, please select the Internet option", seen(0))
            Assert.Equal("Form2", seen(1))
            Assert.False(uvpForm.Visible)
            Assert.True(f.Visible)
            ' Sound, BrowserPath and TimerSec take the values written above; CStr turns each value
            ' into text so one array can compare values of mixed types.
            Assert.Equal({"False", "True", "my-browser", "2000", "False"}, {Sound, xSound, BrowserPath, TimerSec, CardsAutoPilot}.Select(Function(v) CStr(v)))
            Assert.False(f.button_New_Count.Enabled)
        End Using
    End Sub

    <Fact> Sub Card_Action_shows_the_mode_keeps_Automatic_behind_the_gate_and_writes_Manual()
        Using f = NewMain()
            f.mnu_Opt_CardAction.PerformSelect()
            ' The current mode is checked and disabled, while Automatic stays enabled only so that
            ' clicking it can show the alert.
            Assert.Equal({True, False, False, True}, {f.mnu_Opt_CardAction_Manual.Checked, f.mnu_Opt_CardAction_Manual.Enabled, f.mnu_Opt_CardAction_Auto.Checked, f.mnu_Opt_CardAction_Auto.Enabled})
            Assert.StartsWith("Alert: Option Disabled|The ""Automatic"" option has been disabled", Answer(AddressOf f.mnu_Opt_CardAction_Auto.PerformClick).Single())
            Assert.False(CardsAutoPilot)

            CardsAutoPilot = True ' behind the gate, as only a test may set it
            f.mnu_Opt_CardAction.PerformSelect()
            Assert.True(f.mnu_Opt_CardAction_Auto.Checked)
            ' Emptying the file first means the content read back afterwards can only have been
            ' written by the Manual click.
            File.WriteAllText(Path.Combine(CurDir(), "Data", "auto-pilot.dat"), "")
            f.mnu_Opt_CardAction_Manual.PerformClick()
            Assert.False(CardsAutoPilot)
            Assert.Equal("#FALSE#,", ReadData("auto-pilot.dat"))

            ' Once a count has started, the mode can no longer be switched and the click shows an
            ' alert instead.
            f.button_Start.PerformClick()
            Assert.StartsWith("Card Action Alert|Sorry... You will not be able", Answer(AddressOf f.mnu_Opt_CardAction_Manual.PerformClick).Single())
        End Using
    End Sub

    <Fact> Sub Card_Speed_sets_the_timer_writes_timer_dat_and_checks_the_speed()
        Using f = NewMain()
            For seconds = 1 To 10
                ' Item n-1 sets n seconds; for example, item 2 sets 3000 ms in both TimerSec and
                ' CardTimer.Interval and writes "3000," to timer.dat.
                f.mnu_Opt_CardSpeed.MenuItems(seconds - 1).PerformClick()
                Assert.Equal({seconds * 1000, seconds * 1000}, {TimerSec, f.CardTimer.Interval})
                Assert.Equal(seconds * 1000 & ",", ReadData("timer.dat"))
                f.mnu_Opt_CardSpeed.PerformSelect()
                ' Exactly one item is checked after each click, namely the one just clicked.
                Assert.Equal({seconds - 1}, Enumerable.Range(0, 10).Where(Function(n) f.mnu_Opt_CardSpeed.MenuItems(n).Checked))
            Next
        End Using
    End Sub

    <Fact> Sub Sound_is_written_and_the_whole_deck_plays_deck_wav()
        Using f = NewMain()
            f.mnu_Opt_Sound_Off.PerformClick()
            Assert.Equal("#FALSE#,", ReadData("sound.dat"))
            f.mnu_Opt_Sound.PerformSelect()
            Assert.Equal({True, "Sound is Off"}, {f.mnu_Opt_Sound_Off.Checked, f.mnu_Opt_Sound_Off.Text})
            f.mnu_Opt_Sound_On.PerformClick()
            Assert.Equal("#TRUE#,", ReadData("sound.dat"))

            ' Two decks are chosen so the count can run past a single 52-card deck.
            f.rb_2_Decks.Checked = True
            f.button_Start.PerformClick()
            ' Fifty-one cards are pressed first, so the next click is the 52nd card, which
            ' completes a whole deck.
            Press(f.button_Zero, 51)
            ' WAV_FileName is cleared so the assertions see only the name set by the 52nd card.
            WAV_FileName = ""
            f.button_Zero.PerformClick() ' through the WINMM.DLL stand-in under Mono
            Assert.True(File.Exists(WAV_FileName), WAV_FileName)
            Assert.Equal("deck.wav", Path.GetFileName(WAV_FileName))
            f.button_Zero.PerformClick()
            ' The 53rd card is still counted, so the shoe goes on past the first deck.
            Assert.Equal("53", f.lbl_Total_Cards.Text)
        End Using
    End Sub

    <Fact> Sub Exit_Sound_items_write_xsound_dat()
        Using f = NewMain()
            f.mnu_Opt_xSound_None.PerformClick()
            Assert.Equal("#FALSE#,", ReadData("xsound.dat"))
            f.mnu_Opt_xSound.PerformSelect()
            ' Exit Sound None becomes checked, yet LDay stays enabled so the sound can be switched
            ' back on.
            Assert.Equal({True, True}, {f.mnu_Opt_xSound_None.Checked, f.mnu_Opt_xSound_LDay.Enabled})
            f.mnu_Opt_xSound_LDay.PerformClick()
            Assert.True(xSound)
            Assert.Equal("#TRUE#,", ReadData("xsound.dat"))
        End Using
    End Sub

    <Fact> Sub Reset_rewrites_the_defaults_and_clears_the_count()
        Using f = NewMain()
            ' Each setting is moved away from its default and a count is started, so that Reset
            ' has something to undo in every file and label.
            f.mnu_Opt_Sound_Off.PerformClick()
            f.mnu_Opt_xSound_None.PerformClick()
            f.mnu_Opt_CardSpeed_2.PerformClick()
            f.button_Start.PerformClick()
            f.button_Plus.PerformClick()
            Assert.StartsWith("Counting Alert|Your Hi-Low Counting System has been", Answer(AddressOf f.mnu_File_Reset.PerformClick).Single())
            ' Reset writes all five files back, with a 4000 ms timer and auto-pilot off.
            Assert.Equal({"#TRUE#,", "#TRUE#,", """IExplore.exe"",", "4000,", "#FALSE#,"}, {"sound", "xsound", "browser", "timer", "auto-pilot"}.Select(Function(n) ReadData(n & ".dat")))
            Assert.Equal({"0", "0", "Ready for Count"}, {f.lbl_Card_Count.Text, f.lbl_Total_Cards.Text, f.lbl_Action.Text})
            Assert.Equal({True, False, False}, {f.button_Start.Enabled, f.button_New_Count.Enabled, f.button_True_Count.Enabled})
            ' Assert.Same checks that the BJ picture again holds the very same Image object as the
            ' held picture.
            Assert.Same(f.pic_Hold_BJ.Image, f.pic_BJ.Image)
            Assert.False(CountStarted)
        End Using
    End Sub

    <Fact> Sub Browser_Setup_saves_the_path_that_the_next_web_item_starts()
        Using f = NewMain()
            Dim browser = Recorder()
            ' These variables sit outside the handler so the values it captures inside the dialog
            ' can be asserted after Answer returns.
            Dim shown As String = Nothing, refused As List(Of String) = Nothing, kept As String = Nothing
            Dim seen = Answer(AddressOf f.mnu_Int_Browser.PerformClick,
                              Sub(d)
                                  Dim setup = CType(d, frm_Browser_Setup)
                                  shown = setup.txt_Browser.Text
                                  ' A blank name is refused, and reading browser.dat right after
                                  ' the refusal shows that nothing was written to it.
                                  setup.txt_Browser.Text = " "
                                  refused = Answer(AddressOf setup.btn_Save.PerformClick)
                                  kept = ReadData("browser.dat")
                                  ' Saving the recorder's path makes the next web item start the
                                  ' recorder, so the click below can be checked.
                                  setup.txt_Browser.Text = browser
                                  setup.btn_Save.PerformClick()
                              End Sub)
            Assert.Equal({"frm_Browser_Setup"}, seen)
            Assert.Equal("IExplore.exe", shown)
            Assert.StartsWith("Browser Alert|Please enter the name of your browser", refused.Single())
            Assert.Equal("""IExplore.exe"",", kept)
            Assert.False(BrowserForm.Visible)
            Assert.Equal("""" & browser & """,", ReadData("browser.dat"))
            f.mnu_Int_Website.PerformClick()
            ' The web item starts the newly saved browser path with its own address as the single
            ' recorded entry.
            Assert.Equal({"http://www.cardtrainer.example"}, Recorded(browser, 1))
        End Using
    End Sub

    <Fact> Sub Help_file_stands_where_Help_Contents_opens_it()
        ' mnu_Help_Contents_Click opens Help\Quick Action Help.chm in Application.StartupPath, which is
        ' the folder of BCCPSW.exe when the program runs (here it is the test runner's).
        Dim chm = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "Help", "Quick Action Help.chm")
        ' Reading just the first four bytes checks the compiled help file's header signature, so a
        ' stray file with that name would fail.
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(chm), 0, 4))
    End Sub
End Class
