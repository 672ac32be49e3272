' An About box that fills its title and details label from the assembly's information. Its two
' links open a web page or a new mail message, but only after a DNS lookup succeeds; otherwise
' each shows a warning instead. Closing the box activates EMI.
Imports System.Net

Public NotInheritable Class AboutBox

    Private Sub AboutBox_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        EMI.Activate()
    End Sub

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' An empty title falls back to the assembly name with any extension stripped, so
        ' "Tool.exe" becomes "Tool".
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Dim version As String = "Version " & My.Application.Info.Version.ToString
        Dim copyright As String = My.Application.Info.Copyright
        version_details.Text = applicationTitle & vbCrLf & _
                               version & vbCrLf & _
                                Replace(copyright, ".", vbCrLf)
    End Sub

    Private Sub WebLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebLink.LinkClicked
        If IsOnline() Then
            System.Diagnostics.Process.Start("http://www.contoso.example/")
        Else
            MsgBox("Unable to connect to the Internet.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Contoso.example")
        End If
    End Sub

    Private Sub EmailLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EmailLink.LinkClicked
        If IsOnline() Then
            System.Diagnostics.Process.Start("mailto:info@contoso.example?Subject=Query on " & My.Application.Info.ProductName)
        Else
            MsgBox("Unable to connect to the Internet.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Contoso.example")
        End If
    End Sub

    ''' <summary>
    ''' Counts as online when a fixed host name resolves; any exception during lookup returns False,
    ''' and no connection is attempted.
    ''' </summary>
    Private Function IsOnline() As Boolean
        Try
            System.Net.Dns.GetHostEntry("www.google.com")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
