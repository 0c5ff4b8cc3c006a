Imports MyHealthSnapShot.My

''' <summary>
''' Each window test runs its body through Ui.Run, so it gets its own thread and fresh default
''' forms.
''' </summary>
Public Class StartTests

    ''' <summary>Reaches the start's protected steps, as the application framework calls them.</summary>
    Private Class Start
        Inherits MyApplication
        ''' <summary>
        ''' This calls the protected creation step that the framework would call, then hands back
        ''' the splash form that step set.
        ''' </summary>
        Public Function Splash() As Form
            OnCreateSplashScreen()
            Return SplashScreen
        End Function
        ''' <summary>
        ''' The main form is taken the same way, from the step that creates it.
        ''' </summary>
        Public Function Window() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartShowsSplashThenMainWindowWithTabsAndMenus()
        Ui.Run(Sub()
                   ' The application is never run; only its two creation steps are called.
                   Dim app As New Start()
                   Dim splash = DirectCast(app.Splash(), MyHealthSnapShot.PellaNiaSplashScreen)
                   splash.Show()
                   Assert.Equal("My Health Snapshot", splash.ApplicationTitle.Text)
                   Assert.Equal("Version 3.3", splash.Version.Text)
                   splash.Close()
                   Dim main = app.Window()
                   ' The created main window must be the project's default Main, the same instance
                   ' that Shown later returns.
                   Assert.Same(MyProject.Forms.Main, main)
                   main.Show()
                   Assert.Equal(9, MyProject.Forms.Main.TabCtrl.TabPages.Count)
                   ' The ampersands are stripped because they mark access keys and are not part of
                   ' the visible names.
                   Assert.Equal({"File", "Advanced", "Help"}, MyProject.Forms.Main.MainMenu.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text.Replace("&", "")).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsProductVersionCopyrightCompanyAndDescription()
        Ui.Run(Sub()
                   Dim main = Shown()
                   Dim labels As String() = Nothing
                   ' The handler reads the About box's labels while it is open, then presses OK to
                   ' close it. Because PerformClick below blocks until the modal box closes, this
                   ' timer-driven answer is what lets the test go on.
                   Dim answers As New Ui(Sub(f)
                                        Dim a = DirectCast(f, MyHealthSnapShot.AboutHealthSnapShot)
                                        labels = {a.LabelProductName.Text, a.LabelVersion.Text, a.LabelCopyright.Text, a.LabelCompanyName.Text, a.TextBoxDescription.Text}
                                        a.OKButton.PerformClick()
                                    End Sub)
                   main.HelpAboutMenuItem.PerformClick()
                   ' The timer is stopped so it does not answer windows opened later on this
                   ' thread.
                   answers.Done()
                   Assert.Equal("My Health Snapshot", labels(0))
                   ' The About box shows a four-part version, while the splash showed two parts.
                   Assert.Equal("Version 3.3.0.0", labels(1))
                   Assert.Contains("Pellania Inc.", labels(2))
                   Assert.Equal("Pellania Inc.", labels(3))
                   Assert.Contains("health record", labels(4))
               End Sub)
    End Sub

    <Fact>
    Public Sub BirthDateShowsAgeAndGenderLetterBecomesWord()
        Ui.Run(Sub()
                   Dim main = Shown()
                   ' The birthday is tomorrow, so only 39 full years have passed. This checks that
                   ' the age counts a year only once the birthday has come.
                   main.DateTimePicDoB.Value = Today.AddYears(-40).AddDays(1)
                   Assert.Equal("39", main.lblAgeYears.Text)
                   For Each pair In {({"m", "Male"}), ({"f", "Female"}), ({"x", ""})}
                       main.cmbGender.Text = pair(0)
                       ' Raising the protected OnLeave method acts as if focus left the box, which
                       ' is when "m" and "f" become words and anything else is cleared.
                       Ui.Raise(main.cmbGender, "OnLeave", EventArgs.Empty)
                       Assert.Equal(pair(1), main.cmbGender.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub TextTabsTakeTextClearAndMarkTheirTitle()
        Ui.Run(Sub()
                   Dim m = Shown()
                   ' Each tuple holds a tab, its text box, its clear button and its title without
                   ' the mark.
                   Dim tabs = {Tuple.Create(m.TabAllergies, m.txtAllergies, m.btnAllClear, "Allergies"),
                               Tuple.Create(m.TabCondition, m.txtGC, m.btnGCDelete, "General Condition"),
                               Tuple.Create(m.TabDiet, m.txtDiet, m.btnDietClear, "Diet"),
                               Tuple.Create(m.TabHistory, m.txtFam, m.btnFamClear, "Family History"),
                               Tuple.Create(m.TabSurgeries, m.txtSurgeries, m.btnSurgClear, "Surgeries")}
                   For Each t In tabs
                       m.TabCtrl.SelectedTab = t.Item1
                       t.Item2.Text = "some text"
                       ' The title is checked after switching to another tab, which is when the "
                       ' (+)" mark is expected to appear for a box that has text.
                       m.TabCtrl.SelectedTab = m.TabMeds
                       Assert.Equal(t.Item4 & " (+)", t.Item1.Text)
                       m.TabCtrl.SelectedTab = t.Item1
                       ' The clear button is pressed while its own tab is selected. After
                       ' switching away, both the text and the mark are expected to be gone.
                       t.Item3.PerformClick()
                       Assert.Equal("", t.Item2.Text)
                       m.TabCtrl.SelectedTab = m.TabMeds
                       Assert.Equal(t.Item4, t.Item1.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub KeysShowHelpAndEnvironmentAndQuitAsksFirst()
        Ui.Run(Sub()
                   Dim main = Shown()
                   ' The answers go in order: OK for help, OK for the environment window, Cancel
                   ' for the first quit prompt, and OK for the second.
                   Dim answers As New Ui(Ui.Ok, Ui.Ok, Ui.Cancel, Ui.Ok)
                   Ui.Raise(main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.H))
                   Ui.Raise(main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.E))
                   Ui.Raise(main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Q))
                   ' The cancelled quit prompt must leave the window open.
                   Assert.True(main.Visible)
                   Ui.Raise(main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Q))
                   answers.Done()
                   Assert.Contains("Ctrl-H is This help message", answers.Texts(0))
                   Assert.Contains("App Version: 3.3.0.0", answers.Texts(1))
                   Assert.Contains("You have not saved", answers.Texts(2))
                   ' Exactly four modal windows appear, so each Ctrl-Q opens one prompt.
                   Assert.Equal(4, answers.Texts.Count)
                   Assert.False(main.Visible)
               End Sub)
    End Sub
End Class
