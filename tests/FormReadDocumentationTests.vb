' Drives FormReadDocumentation as its Sub main does: a new dialog shown modally. Under Mono a
' guide with the run bit is run in place of a viewer, so each test puts a small script under both
' guide names in the dialog's program folder; it writes the path it was started under to a file in
' the test's own folder, which shows what the dialog handed over.
Public Class FormReadDocumentationTests
    Implements IDisposable

    Private ReadOnly programFolder As String = Path.GetDirectoryName(Application.ExecutablePath)
    ''' <summary>
    ''' Path.GetRandomFileName gives each test instance its own empty folder, so one test's recorded
    ''' path cannot be read by another; Dispose deletes it with its contents.
    ''' </summary>
    Private ReadOnly scratch As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly handedOver As String = Path.Combine(scratch, "handed-over")
    Private ReadOnly guides As String() = {"Quick Start Guide.pdf", "Calmeren User Guide.pdf"}

    Private Sub PlaceGuides()
        For Each guide As String In guides
            Dim file As String = Path.Combine(programFolder, guide)
            ' The script prints $0, the path it was started under, with no trailing newline, so
            ' the text read back can be compared exactly with the expected guide path; the single
            ' quotes keep spaces in the scratch path intact.
            System.IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "printf '%s' ""$0"" > '" & handedOver & "'" & vbLf)
            ' Waiting for chmod ensures the run bit is set before the dialog tries to start the
            ' guide.
            Process.Start(New ProcessStartInfo("chmod", "+x """ & file & """") With {.UseShellExecute = False}).WaitForExit()
        Next
    End Sub

    ''' <summary>
    ''' Removes both guide scripts from the program folder; a guide name that was never placed does
    ''' not make File.Delete throw.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each guide As String In guides
            System.IO.File.Delete(Path.Combine(programFolder, guide))
        Next
        Directory.Delete(scratch, True)
    End Sub

    ' Shows the dialog, runs act once it is on screen, and tells whether the dialog closed itself.
    Private Shared Function RunDialog(act As Action(Of FormReadDocumentation)) As Boolean
        Dim dialog As FormReadDocumentation = New FormReadDocumentation
        Dim closed As Boolean = False
        Dim closedItself As Boolean = False
        ' Set from FormClosed, so it becomes true only once the close has gone through.
        AddHandler dialog.FormClosed, Sub() closed = True
        AddHandler dialog.Shown, Sub()
                                     act(dialog)
                                     ' Captured right after act returns, so the result reflects
                                     ' whether act's own click closed the dialog, not the fallback
                                     ' close below.
                                     closedItself = closed
                                     ' Closing here lets ShowDialog return even when act leaves
                                     ' the dialog open; otherwise the test would block.
                                     If Not closed Then dialog.Close()
                                 End Sub
        ' Blocks in the modal loop; the Shown handler and act run inside it.
        dialog.ShowDialog()
        Return closedItself
    End Function

    Private Shared Function Find(Of T As Control)(dialog As Form, name As String) As T
        ' Passing True searches nested containers too, and the first match is taken; a missing
        ' name throws IndexOutOfRangeException.
        Return DirectCast(dialog.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Choose(choice As String, button As String)
        Assert.True(RunDialog(Sub(dialog)
                                  ' Passing Nothing leaves the default choice, the Quick Start
                                  ' Guide, selected.
                                  If choice IsNot Nothing Then Find(Of RadioButton)(dialog, choice).Checked = True
                                  Find(Of Button)(dialog, button).PerformClick()
                              End Sub))
    End Sub

    ' What the guide script recorded, or Nothing when no guide was started within the wait.
    Private Function WaitForHandOver(seconds As Integer) As String
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        ' The shell redirection creates the file before printf writes to it, so an empty file
        ' means the script has not finished writing yet.
        Do Until System.IO.File.Exists(handedOver) AndAlso New FileInfo(handedOver).Length > 0
            If Date.Now > deadline Then Return Nothing
            Threading.Thread.Sleep(50)
        Loop
        Return System.IO.File.ReadAllText(handedOver)
    End Function

    <Fact>
    Public Sub StartShowsTheChoicesForTheDevice()
        RunDialog(Sub(dialog)
                      Assert.Equal("Calmeren Setup", dialog.Text)
                      Assert.Equal("Do you want to view the Quick Start Guide or Calmeren User Guide?", Find(Of Label)(dialog, "lblMessage").Text)
                      Assert.Equal("View &Quick Start Guide", Find(Of RadioButton)(dialog, "optViewQuickGuide").Text)
                      Assert.Equal("View &Calmeren User Guide", Find(Of RadioButton)(dialog, "optViewFullUsersGuide").Text)
                      Assert.Equal("&No thanks, I'll read documentation later", Find(Of RadioButton)(dialog, "optNoThanks").Text)
                      Assert.True(Find(Of RadioButton)(dialog, "optViewQuickGuide").Checked)
                  End Sub)
    End Sub

    <Fact>
    Public Sub OkOnQuickStartGuideOpensItAndCloses()
        PlaceGuides()
        Choose(Nothing, "OK_Button")
        ' The forward slash is the separator Path.Combine uses on the Unix systems where Mono runs
        ' the script.
        Assert.Equal(programFolder & "/Quick Start Guide.pdf", WaitForHandOver(10))
    End Sub

    <Fact>
    Public Sub OkOnUserGuideOpensItAndCloses()
        PlaceGuides()
        Choose("optViewFullUsersGuide", "OK_Button")
        Assert.Equal(programFolder & "/Calmeren User Guide.pdf", WaitForHandOver(10))
    End Sub

    <Fact>
    Public Sub OkOnNoThanksStartsNothingAndCloses()
        PlaceGuides()
        Choose("optNoThanks", "OK_Button")
        ' A short wait is enough because nothing should start; Nothing means no guide ran within 2
        ' seconds.
        Assert.Null(WaitForHandOver(2))
    End Sub

    <Fact>
    Public Sub CancelStartsNothingAndCloses()
        PlaceGuides()
        Choose(Nothing, "Cancel_Button")
        Assert.Null(WaitForHandOver(2))
    End Sub

    <Fact>
    Public Sub OkOnAGuideThatCannotBeOpenedSaysWhyAndCloses()
        Dim caption As String = Nothing
        ' A Windows Forms timer ticks on the UI thread inside the modal loops, so it can close the
        ' message box that would otherwise block Choose. No guides are placed here, so opening one
        ' fails.
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each shown As Form In Application.OpenForms
                                            ' The first open form other than the dialog is taken
                                            ' to be the message, and its title is kept.
                                            If TypeOf shown IsNot FormReadDocumentation Then caption = shown.Text : shown.Close() : Exit For
                                        Next
                                    End Sub
            closer.Start()
            Choose(Nothing, "OK_Button")
        End Using
        Assert.Equal("Calmeren Setup", caption)
    End Sub

    <Fact>
    Public Sub LosingFocusPutsTheDialogBackOnTop()
        RunDialog(Sub(dialog)
                      dialog.Focus()
                      Application.DoEvents()
                      ' Clearing TopMost first means the later assertion can only pass if the
                      ' dialog sets it again itself.
                      dialog.TopMost = False
                      Using other As New Form
                          other.Show()
                          other.Focus()
                          ' Lets the focus-change messages be handled, so the dialog reacts before
                          ' the assertions run.
                          Application.DoEvents()
                          Assert.True(dialog.TopMost)
                          Assert.True(dialog.Focused)
                      End Using
                  End Sub)
    End Sub
End Class
