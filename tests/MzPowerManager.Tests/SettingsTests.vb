''' <summary>
''' Exercises the options that change how the program reads and looks: language files under
''' Languages beside the program, palette themes, the updater call and the About box. The chosen
''' language is saved in the registry. The test file's elements are named after the controls whose
''' texts they are expected to replace, plus ching for the mains status wording.
''' </summary>
Public Class SettingsTests
    Inherits ProgramTest

    <Fact>
    Public Sub Choosing_a_language_translates_the_form_and_saves_it()
        Dim file As String = Path.Combine(Application.StartupPath, "Languages", "Deutsch.xml")
        ' With no battery file, ching is expected to supply the plugged-in word, so KryptonLabel1
        ' reads "Status: Am Netz". KryptonButton5 has no element and keeps "Exit".
        IO.File.WriteAllText(file, "<Language><KryptonButton1>Wechseln</KryptonButton1><KryptonHeader1>Im Akkubetrieb:</KryptonHeader1>" &
                             "<LanToolStripMenuItem>Sprache</LanToolStripMenuItem><KryptonLabel1>Status:</KryptonLabel1><ching>Am Netz</ching></Language>")
        Try
            Dim form As Form1 = Start()
            form.KryptonButton4.PerformClick()
            ' Sorted by text so that the check does not rest on the order the items were added in.
            ' English is the one checked before any choice.
            Dim languages = form.LanToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem).OrderBy(Function(item) item.Text).ToArray
            Assert.Equal({"Deutsch", "English"}, languages.Select(Function(item) item.Text))
            Assert.Equal({False, True}, languages.Select(Function(item) item.Checked))

            languages(0).PerformClick()
            form.ContextMenuStrip2.Close()

            Assert.Equal({"Wechseln", "Im Akkubetrieb:", "Sprache", "Status: Am Netz", "Exit"},
                         {form.KryptonButton1.Text, form.KryptonHeader1.Values.Heading, form.LanToolStripMenuItem.Text, form.KryptonLabel1.Values.Text, form.KryptonButton5.Text})
            Assert.Equal("Deutsch", Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzPowerManager_Language", Nothing))
        Finally
            ' Deleted in Finally so that later tests find only English even when an assertion
            ' fails.
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub A_language_without_a_file_leaves_the_texts()
        ' A saved language whose file is missing must not stop the start, and the English texts
        ' stay.
        Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzPowerManager_Language", "Klingon")

        Dim form As Form1 = Start()

        Assert.Equal("Switch to Power Plan", form.KryptonButton1.Text)
    End Sub

    <Fact>
    Public Sub A_theme_recolours_the_window()
        Dim form As Form1 = Start()
        ' Compared with the colour read before the change, not a fixed value, so the check holds
        ' whatever the starting theme's colour is.
        Dim before As Color = form.KryptonPanel1.BackColor

        form.SparklePurpleToolStripMenuItem.PerformClick()

        Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple, form.KryptonManager1.GlobalPaletteMode)
        Assert.NotEqual(before, form.KryptonPanel1.BackColor)
    End Sub

    <Fact>
    Public Sub Check_for_updates_runs_the_updater_with_name_version_and_language()
        Dim log As String = Path.Combine(Application.StartupPath, "MzUltimateToolsUpdater.log")
        File.Delete(log)
        Dim form As Form1 = Start()

        form.CheckForUpdatesToolStripMenuItem.PerformClick()

        ' Polls up to 50 times at 100 ms, about five seconds, because the updater writes the log
        ' once it has run, not the click itself.
        For wait As Integer = 1 To 50
            If File.Exists(log) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("-MzPowerManager -1.0.0 -English?", File.ReadAllText(log).Trim)
    End Sub

    <Fact>
    Public Sub About_tells_name_version_and_company()
        Dim form As Form1 = Start()

        ' Click is used because a link label has no PerformClick. Dialog returns the box's caption
        ' and text joined by ": ".
        Assert.Equal("About: MzPowerManager 1.0.0" & vbCrLf & "Gartalin Ultimate Tools", Dialog(Sub() Click(form.KryptonLinkLabel1)))
    End Sub

End Class
