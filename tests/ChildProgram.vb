' The test project's own start, run by the tests in a child process with mono: closing a
' Form1 ends its process (KillApp), which must not end the test runner.
Module ChildProgram

    Sub Main(args As String())
        'report and close any dialog that opens over the form
        Dim tmrDialogs As New Timer With {.Interval = 500}
        AddHandler tmrDialogs.Tick, Sub()
                                        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                            If frmOpen.Visible AndAlso TypeOf frmOpen IsNot Form1 Then
                                                Console.WriteLine("dialog: " & frmOpen.Text)
                                                frmOpen.Close()
                                            End If
                                        Next
                                    End Sub
        tmrDialogs.Start()

        Dim frm As New Form1
        frm.Show()
        Console.WriteLine("shown")
        'the five sections from the arguments, then the close that File > Exit makes
        Dim txtSections() As TextBox = {frm.txtIdentifyTheProblem, frm.txtPresentYourBigPromise, frm.txtExplainYourSolution, frm.txtSweetenThePot, frm.txtCallToAction}
        For i = 0 To args.Length - 1
            txtSections(i).Text = args(i)
        Next
        frm.ExitToolStripMenuItem.PerformClick()
        Environment.Exit(2)
    End Sub

End Module
