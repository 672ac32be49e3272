Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

Public Class AboutBoxTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test starts its own copy of the
    ''' program and Dispose closes it.
    ''' </summary>
    Private ReadOnly Program As New RunningProgram()

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Dispose()
    End Sub

    Private Shared Function OpenAboutBox(main As Global.EMICalculator.EMI) As Global.EMICalculator.AboutBox
        ' The info button's click handler opens the box, and the project's default AboutBox
        ' instance is the one shown, so it is returned without searching the open forms.
        RunningProgram.Raise(main.InfoButton, "OnClick", EventArgs.Empty)
        Return Global.EMICalculator.My.Forms.AboutBox
    End Function

    <Fact>
    Public Sub InfoButtonOpensTheAboutBoxBesideTheMainWindow()
        Program.Run(Sub(main)
                        Dim about = OpenAboutBox(main)
                        Assert.True(about.Visible)
                        ' The box must sit at a fixed offset from wherever the main window is, not
                        ' at a fixed screen position.
                        Assert.Equal(New Point(main.Location.X + 508, main.Location.Y + 44), about.Location)
                        Assert.Equal("About EMI Calculator", about.Text)
                        Assert.Equal("EMI Calculator" & vbCrLf & "Version 1.0.0.0" & vbCrLf & "© 2012 Contoso" & vbCrLf & "All rights reserved" & vbCrLf, about.version_details.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub WebLinksSayOfflineThatTheyCannotConnect()
        ' The box is opened once, and the lambdas below capture it so its two links can be clicked
        ' in later steps.
        Dim about = Program.Run(AddressOf OpenAboutBox)
        Dim clicks As New List(Of Action(Of Global.EMICalculator.EMI)) From {
            Sub(main) RunningProgram.Raise(main.Logo, "OnClick", EventArgs.Empty),
            Sub(main) RunningProgram.Raise(main.FBLikeButton, "OnClick", EventArgs.Empty),
            Sub(main) RunningProgram.Raise(about.WebLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.WebLink.Links(0))),
            Sub(main) RunningProgram.Raise(about.EmailLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.EmailLink.Links(0)))}
        ' RunAndReadMessage closes the message box that each click raises, and all four clicks
        ' must report the same failure.
        For Each click In clicks
            Assert.Equal("Unable to connect to the Internet.", Program.RunAndReadMessage(click))
        Next
    End Sub
End Class
