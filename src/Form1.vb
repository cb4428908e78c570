' The main window of a script-writing tool. On load it reads a Resources.resx file next to the
' executable, which sets the window title, the company name for the About box, which of three
' banner images to show and the link each one opens. It then sizes the form for that combination
' of banners and refills five text sections from the current user's registry. Generate joins the
' sections into one script shown in a separate form. Closing the form writes the sections back to
' the registry.
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Resources
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.Win32

Public Class Form1

    Private blnZalnezoMachine As Boolean
    ''' <summary>
    ''' Banner links, read once from the resx in Form1_Load and opened later by the matching banner
    ''' click handlers.
    ''' </summary>
    Dim strGLOBAL_BottomAdLink, strGLOBAL_LeftAdLink, strGLOBAL_RightAdLink As String
    ''' <summary>
    ''' Read from the resx at load and passed to the About form.
    ''' </summary>
    Dim strCompanyName As String

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        'Exit the application
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'initialise 
        strProgramDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Script Writer"

        'Create the program's data folder if it doesn't exist.
        If Directory.Exists(strProgramDataFolder) = False Then
            Directory.CreateDirectory(strProgramDataFolder)
        End If

        blnZalnezoMachine = IO.Directory.Exists("C:\Users\zalnezo\Documents\Visual Studio 2017\Projects\RALVINEX en JALVAZO")

        'extract the resources from the resx file into local variables
        Dim strName As String
        Dim boolInsertBottomAd, boolInsertLeftAd, boolInsertRightAd As Boolean
        Dim resSet As ResXResourceSet

        ' The settings file is read from the program's folder, whatever the working directory.
        Dim strResxFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Resources.resx")
        ' The banner flags declared above stay False unless this branch assigns them.
        If File.Exists(strResxFile) = True Then

            'assign values
            resSet = New ResXResourceSet(strResxFile)
            strName = resSet.GetString("txtName")
            strCompanyName = resSet.GetString("txtCompanyName")
            ' GetObject returns an Object, so the check box setting is converted to Boolean here;
            ' a missing key gives Nothing, which converts to False and hides that banner.
            boolInsertBottomAd = resSet.GetObject("chkInsertBottomAd")
            strGLOBAL_BottomAdLink = resSet.GetString("txtAdLink728x90")
            boolInsertLeftAd = resSet.GetObject("chkInsertLeftAd")
            boolInsertRightAd = resSet.GetObject("chkInsertRightAd")
            strGLOBAL_LeftAdLink = resSet.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = resSet.GetString("txtAdLink160x600_RIGHT")

            'assign values
            Me.Text = strName

            'extract the example script to the data folder
            If File.Exists(strProgramDataFolder & "\Example.txt") Then
                ' Any error while deleting is ignored, because FileMode.Create in
                ' ExtractFileFromResource overwrites the file anyway, so the example is written
                ' fresh on each launch.
                Try
                    File.Delete(strProgramDataFolder & "\Example.txt")
                Catch
                End Try
            End If
            ' The manifest resource name is the root namespace followed by the embedded file's
            ' name.
            ExtractFileFromResource("Script_Writer.Example.txt", strProgramDataFolder & "\Example.txt")
        Else
            'Error! It seems the RESX file is missing.
            MsgBox("Required RESX file is missing. The software will close.", vbOKOnly, "Error")
            KillApp()
        End If

        'place the bottom banner
        If boolInsertBottomAd = True Then
            picBottomAd.Visible = True
            ' The second argument makes the resource key lookup ignore case.
            picBottomAd.Image = resSet.GetObject("bottom_png", True)
        Else
            picBottomAd.Visible = False
        End If

        'place the left banner
        If boolInsertLeftAd = True Then
            picLeftAd.Visible = True
            picLeftAd.Image = resSet.GetObject("left_png", True)
        Else
            picLeftAd.Visible = False
        End If

        'place the right banner
        If boolInsertRightAd = True Then
            picRightAd.Visible = True
            picRightAd.Image = resSet.GetObject("right_png", True)
        Else
            picRightAd.Visible = False
        End If

        'dynamic resizing and positioning of panels
        If boolInsertLeftAd = False And boolInsertRightAd = False And boolInsertBottomAd = False Then
            ' No banners: the form takes the panel's width, and its height is the panel's height
            ' plus 75.
            pnlMain.Top = 30
            pnlMain.Left = 0
            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75
        ElseIf boolInsertLeftAd = False And boolInsertRightAd = False And boolInsertBottomAd = True Then
            pnlMain.Left = 0
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 35
        ElseIf boolInsertLeftAd = True And boolInsertRightAd = False And boolInsertBottomAd = True Then
            ' Left and bottom banners: the right banner's designer position is used as the form's
            ' right edge, plus a 15 pixel margin.
            Me.Width = picRightAd.Left + 15
        ElseIf boolInsertLeftAd = True And boolInsertRightAd = False And boolInsertBottomAd = False Then
            pnlMain.Top = 50
            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf boolInsertLeftAd = False And boolInsertRightAd = True And boolInsertBottomAd = False Then

            pnlMain.Top = 50
            pnlMain.Left = 0
            ' The right banner sits 15 pixels past the panel's right edge; with a 600 wide panel
            ' at Left 0 it lands at 615.
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15
            ' With a 600 wide panel and a 160 wide banner this gives 600 + 15 + 160 + 15 + 10 =
            ' 800.
            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            ' The height is taken from the left banner's bounds even though that banner is hidden,
            ' so the form keeps its full banner height.
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf boolInsertLeftAd = False And boolInsertRightAd = True And boolInsertBottomAd = True Then
            pnlMain.Left = 10
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15
        ElseIf boolInsertLeftAd = True And boolInsertRightAd = True And boolInsertBottomAd = False Then
            ' When left and right are shown without the bottom banner, only the panel moves down;
            ' when all three are shown, the Else branch keeps the designer layout.
            pnlMain.Top = 50
        Else
        End If

        'finally restore their settings
        RestoreSettings()

    End Sub

    'the five sections, each kept in the registry under its box's name
    Private Function SectionBoxes() As TextBox()
        ' The box order here sets nothing in the registry, since each value is keyed by the box's
        ' Name; renaming a box orphans its stored text.
        Return {txtIdentifyTheProblem, txtPresentYourBigPromise, txtExplainYourSolution, txtSweetenThePot, txtCallToAction}
    End Function

    Private Sub SaveSettings()
        Using regKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Script Writer")
            For Each txtSection In SectionBoxes()
                ' CreateSubKey opens the key if it exists, so each save overwrites the five values
                ' in place.
                regKey.SetValue(txtSection.Name, txtSection.Text)
            Next
        End Using
    End Sub

    Private Sub RestoreSettings()
        'on the first start there is no key yet, and the sections stay empty
        Using regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Script Writer")
            If regKey Is Nothing Then Return
            For Each txtSection In SectionBoxes()
                ' The "" default fills a box whose value is missing with empty text.
                txtSection.Text = regKey.GetValue(txtSection.Name, "")
            Next
        End Using
    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Dim frmDisplayScriptItem As New frmDisplayScript
        ' Each section is trimmed and sections are separated by one blank line.
        frmDisplayScriptItem.txtScript.Text = txtIdentifyTheProblem.Text.Trim & vbNewLine & vbNewLine & txtPresentYourBigPromise.Text.Trim & vbNewLine & vbNewLine & txtExplainYourSolution.Text.Trim & vbNewLine & vbNewLine & txtSweetenThePot.Text.Trim & vbNewLine & vbNewLine & txtCallToAction.Text.Trim
        ' An empty section leaves four newlines in a row. For example "A", "", "C" joins to A,
        ' four newlines, C, and this turns it back into A, one blank line, C.
        frmDisplayScriptItem.txtScript.Text = Replace(frmDisplayScriptItem.txtScript.Text, vbNewLine & vbNewLine & vbNewLine & vbNewLine, vbNewLine & vbNewLine)
        frmDisplayScriptItem.Show()
    End Sub

    Public Function GetStringOccurences(ByVal sInputStr As String, ByVal sSrchString As String) As Integer
        Dim lngPos As Integer, lngCount As Integer

        'Perform search, looping until not found.
        Do
            ' Both strings are lower-cased, so the count ignores case. After a match the search
            ' resumes past it, so matches never overlap: "aa" in "aaaa" matches at 0 and 2, giving
            ' 2.
            lngPos = LCase(sInputStr).IndexOf(LCase(sSrchString), lngPos)
            If lngPos <> -1 Then
                lngCount = lngCount + 1
                lngPos = lngPos + sSrchString.Length
            End If
        Loop Until lngPos = -1

        Return lngCount
    End Function

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Exit goes through Me.Close, so the sections are saved on that path as well as when the
        ' window is closed directly.
        SaveSettings()
        KillApp()

    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' The configured link string is passed to Process.Start as is.
        Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click

        Dim frmAboutItem As New frmAbout
        frmAboutItem.strCompanyName = strCompanyName
        ' The window title, set at load from the resx txtName value, serves as the software name.
        frmAboutItem.strSoftwareName = Text
        frmAboutItem.ShowDialog()

    End Sub

    ''' <summary>
    ''' Extract a file from the embedded resources to the hard-drive.
    ''' </summary>
    ''' <param name="resourceName"> The name of the resource to extract.</param>
    ''' <param name="strDestinationFilename">The destination file name.</param>
    Public Sub ExtractFileFromResource(ByVal resourceName As String, ByVal strDestinationFilename As String)
        Using resFilestream As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
            Using fileToWriteStream As New FileStream(strDestinationFilename, FileMode.Create, FileAccess.Write)
                ' Returning here still disposes both streams, so the destination file is flushed
                ' and closed.
                resFilestream.CopyTo(fileToWriteStream)
                Return
            End Using
        End Using
    End Sub

    Private Sub ExampleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExampleToolStripMenuItem.Click
        ' Opens the example file written to the data folder in Form1_Load.
        Process.Start(strProgramDataFolder & "\Example.txt")
    End Sub

End Class
