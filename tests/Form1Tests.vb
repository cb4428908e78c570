Imports System.Reflection
Imports System.Resources

' Every test shows Form1 and never closes it: closing it ends the process (KillApp), so that
' is done only in a child process (ChildProgram).
Public Class Form1Tests

    ''' <summary>
    ''' The test assembly's own folder: ShowForm1 writes the settings file here, and RunChild starts
    ''' or copies the program from here.
    ''' </summary>
    Private Shared ReadOnly strTestFolder As String = AppDomain.CurrentDomain.BaseDirectory

    ' Writes the program's Resources.resx, showing the named banners (the other flags are left
    ' out), and shows a Form1 as the program starts it.
    Private Shared Function ShowForm1(ParamArray strShownBanners() As String) As Form1
        ' Each call overwrites the file, so a Form1 shown afterwards sees only the banners named
        ' in this call.
        Using resWriter As New ResXResourceWriter(Path.Combine(strTestFolder, "Resources.resx"))
            resWriter.AddResource("txtName", "Test Writer")
            resWriter.AddResource("txtCompanyName", "Test Company")
            ' A flag is written only when named, so an absent flag must read as a hidden banner,
            ' as BannersFollowTheirFlags checks with no arguments.
            For Each strFlag In strShownBanners
                resWriter.AddResource(strFlag, True)
            Next
            ' The three links differ, so EachBannerLinksToItsOwnAddress can tell which field
            ' received which one.
            resWriter.AddResource("txtAdLink728x90", "https://bottom.example/")
            resWriter.AddResource("txtAdLink160x600_LEFT", "https://left.example/")
            resWriter.AddResource("txtAdLink160x600_RIGHT", "https://right.example/")
            ' Each banner gets an 8 by 8 bitmap, enough for BannersFollowTheirFlags to check that
            ' a shown banner's Image is set.
            For Each strImage In {"bottom_png", "left_png", "right_png"}
                resWriter.AddResource(strImage, New Bitmap(8, 8))
            Next
        End Using
        ' The form is created only after the Using block has closed the writer, so the file is
        ' complete on disk when the form loads it.
        Dim frm As New Form1
        frm.Show()
        Return frm
    End Function

    ' A new, empty folder.
    Private Shared Function NewFolder() As String
        ' GetRandomFileName gives each call its own folder, so tests never share one.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    ' Runs ChildProgram with mono from the program's folder in the working folder, and returns its
    ' exit code and output.
    Private Shared Function RunChild(strProgramFolder As String, strWorkingFolder As String, ParamArray strArgs() As String) As Tuple(Of Integer, String)
        ' The program path and every argument are wrapped in double quotes, so a path or section
        ' containing spaces or line breaks reaches the child as one argument.
        Dim startInfo As New ProcessStartInfo("mono", """" & Path.Combine(strProgramFolder, "ScriptWriter.Tests.exe") & """ " & String.Join(" ", strArgs.Select(Function(s) """" & s & """"))) With {
            .WorkingDirectory = strWorkingFolder, .UseShellExecute = False, .RedirectStandardOutput = True}
        Using child = Process.Start(startInfo)
            ' Output is read to the end before waiting, because a child that fills the redirected
            ' pipe would block while the parent waits.
            Dim strOutput = child.StandardOutput.ReadToEnd()
            ' A child still running after 60 seconds fails the test here instead of hanging the
            ' run.
            Assert.True(child.WaitForExit(60000))
            Return Tuple.Create(child.ExitCode, strOutput)
        End Using
    End Function

    <Fact>
    Public Sub StartReadsTheSettingsAndExtractsTheExample()
        Dim frm = ShowForm1()

        Assert.Equal("Test Writer", frm.Text)
        'the Example menu opens this file
        Using resStream = GetType(Form1).Assembly.GetManifestResourceStream("Script_Writer.Example.txt"), resReader As New StreamReader(resStream)
            ' strProgramDataFolder is set by Form1_Load, so this check works only after a form has
            ' been shown.
            Assert.Equal(resReader.ReadToEnd(), File.ReadAllText(strProgramDataFolder & "\Example.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub MissingSettingsFileSaysSoAndEndsTheProgram()
        'the program without its Resources.resx, started in a working folder that has one
        Dim strProgramFolder = NewFolder()
        ' Everything but Resources.resx is copied, so the child's working folder still has a
        ' settings file; the test passes only if the program looks for it in its own folder.
        For Each strFile In Directory.GetFiles(strTestFolder).Where(Function(s) Path.GetFileName(s) <> "Resources.resx")
            File.Copy(strFile, Path.Combine(strProgramFolder, Path.GetFileName(strFile)))
        Next

        Dim result = RunChild(strProgramFolder, strTestFolder)

        ' Exit code 0, not ChildProgram's 2, shows the program ended the process itself.
        Assert.Equal(0, result.Item1)
        ' ChildProgram's timer prints the title of each other window it closes, so an error box
        ' must have appeared.
        Assert.Contains("dialog: Error", result.Item2)
        ' "shown" is printed after Show returns, so its absence means the process ended during
        ' startup.
        Assert.DoesNotContain("shown", result.Item2)
    End Sub

    <Fact>
    Public Sub BannersFollowTheirFlags()
        'right banner only: moved beside the panel, and the window sized round both
        Dim frm = ShowForm1("chkInsertRightAd")
        Assert.False(frm.picBottomAd.Visible)
        Assert.False(frm.picLeftAd.Visible)
        Assert.True(frm.picRightAd.Visible)
        Assert.NotNull(frm.picRightAd.Image)
        ' With the panel 600 wide and the banner 160 wide, the banner sits at 615 and the window
        ' is 600+15+160+15+10 = 800 wide.
        Assert.Equal(0, frm.pnlMain.Left)
        Assert.Equal(frm.pnlMain.Width + 15, frm.picRightAd.Left)
        Assert.Equal(frm.pnlMain.Width + 15 + frm.picRightAd.Width + 15 + 10, frm.Width)

        'no flag in the settings file: no banner, and the window just holds the panel
        frm = ShowForm1()
        Assert.False(frm.picBottomAd.Visible Or frm.picLeftAd.Visible Or frm.picRightAd.Visible)
        Assert.Equal(30, frm.pnlMain.Top)
        Assert.Equal(frm.pnlMain.Width, frm.Width)
        ' A 400-pixel-high panel, for example, must give a 475-pixel-high window.
        Assert.Equal(frm.pnlMain.Height + 75, frm.Height)
    End Sub

    <Fact>
    Public Sub EachBannerLinksToItsOwnAddress()
        Dim frm = ShowForm1("chkInsertBottomAd", "chkInsertLeftAd", "chkInsertRightAd")

        'what each banner's click hands to the desktop
        Dim linkOf = Function(strField As String) GetType(Form1).GetField(strField, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
        ' The link fields are private, so they are read by reflection; if a field is renamed,
        ' GetField returns Nothing and the call throws.
        Assert.Equal("https://bottom.example/", linkOf("strGLOBAL_BottomAdLink"))
        Assert.Equal("https://left.example/", linkOf("strGLOBAL_LeftAdLink"))
        Assert.Equal("https://right.example/", linkOf("strGLOBAL_RightAdLink"))
    End Sub

    <Fact>
    Public Sub GenerateJoinsTheFiveSections()
        Dim frm = ShowForm1()
        ' Fills the five sections, clicks Generate and returns the newest script window's text,
        ' hiding that window rather than closing it.
        Dim generated = Function(strSections() As String) As String
                            frm.txtIdentifyTheProblem.Text = strSections(0)
                            frm.txtPresentYourBigPromise.Text = strSections(1)
                            frm.txtExplainYourSolution.Text = strSections(2)
                            frm.txtSweetenThePot.Text = strSections(3)
                            frm.txtCallToAction.Text = strSections(4)
                            frm.btnGenerate.PerformClick()
                            ' Last takes the window opened most recently, which is the one this
                            ' click opened.
                            Dim frmScript = Application.OpenForms.OfType(Of frmDisplayScript).Last()
                            frmScript.Hide()
                            Return frmScript.txtScript.Text
                        End Function

        ' Spaces and line breaks are trimmed from each section, and the sections are joined by one
        ' blank line, with nothing before the first or after the last.
        Assert.Equal("Problem" & vbCrLf & vbCrLf & "Promise" & vbCrLf & vbCrLf & "Solution" & vbCrLf & vbCrLf & "Pot" & vbCrLf & vbCrLf & "Call",
                     generated({"  Problem" & vbCrLf, "Promise  ", vbCrLf & "Solution", "Pot", "Call" & vbCrLf & vbCrLf}))
        'an empty middle section leaves one blank line, not two
        Assert.Equal("Problem" & vbCrLf & vbCrLf & "Promise" & vbCrLf & vbCrLf & "Pot" & vbCrLf & vbCrLf & "Call",
                     generated({"Problem", "Promise", "   ", "Pot", "Call"}))
    End Sub

    <Fact>
    Public Sub AboutShowsTheSoftwareAndCompanyNames()
        Dim frm = ShowForm1()
        Dim strShown As String = Nothing
        ' The labels are read and OK is clicked from a timer tick, because the menu click returns
        ' only after the About box has closed.
        Dim tmrAbout As New Timer With {.Interval = 200}
        AddHandler tmrAbout.Tick, Sub()
                                      For Each frmAboutOpen In Application.OpenForms.OfType(Of frmAbout).ToArray()
                                          ' The timer is stopped first, so a later tick cannot
                                          ' handle another box.
                                          tmrAbout.Stop()
                                          strShown = frmAboutOpen.lblSoftwareName.Text & "|" & frmAboutOpen.lblCompanyName.Text
                                          frmAboutOpen.btnOK.PerformClick()
                                      Next
                                  End Sub
        tmrAbout.Start()

        frm.AboutToolStripMenuItem.PerformClick()

        ' If no About box opened, strShown stays Nothing and this assert fails.
        Assert.Equal("Test Writer|Test Company", strShown)
    End Sub

    <Fact>
    Public Sub ExitSavesTheSectionsForTheNextStart()
        ' The GUID keeps a save from an earlier run from passing the test, and the two-line
        ' section checks that line breaks survive saving.
        Dim strSections() As String = {"Problem " & Guid.NewGuid().ToString(), "Promise", "Solution" & vbCrLf & "in two lines", "Pot", "Call"}

        'started from another working folder, as from a shortcut
        Dim result = RunChild(strTestFolder, NewFolder(), strSections)
        Assert.Equal(0, result.Item1)

        ' A fresh in-process form must load what the child saved, although the child ran in
        ' another working folder.
        Dim frm = ShowForm1()
        Assert.Equal(strSections, {frm.txtIdentifyTheProblem.Text, frm.txtPresentYourBigPromise.Text, frm.txtExplainYourSolution.Text, frm.txtSweetenThePot.Text, frm.txtCallToAction.Text})
    End Sub

    <Fact>
    Public Sub GetStringOccurencesIgnoresCaseAndNeverOverlaps()
        ' The form is never shown, so Load does not run and no settings file is needed.
        Dim frm As New Form1

        Assert.Equal(3, frm.GetStringOccurences("Call now, CALL today, call", "call"))
        ' A search resumes after each match: "aaaa" holds "aa" at positions 0 and 2, giving 2, not
        ' 3.
        Assert.Equal(2, frm.GetStringOccurences("aaaa", "aa"))
        Assert.Equal(0, frm.GetStringOccurences("Script", "x"))
    End Sub

End Class
