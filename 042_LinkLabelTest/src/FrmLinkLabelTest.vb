''' <summary>
''' Each of the three link labels, when clicked, marks itself visited so it draws in the visited
''' color, then passes a target to Process.Start: a drive folder, a web page given as an argument to
''' a browser executable, or a text editor.
''' </summary>
Public Class FrmLinkLabelTest

    Private Sub lnklblCDrive_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles lnklblCDrive.LinkClicked
        ' Set before starting the process, so the link shows as visited even if Process.Start
        ' throws.
        lnklblCDrive.LinkVisited = True
        Process.Start("C:\")
    End Sub 'lnklblCDrive_LinkClicked

    Private Sub lnklblBrirador_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles lnklblBrirador.LinkClicked
        lnklblBrirador.LinkVisited = True
        ' The address goes to a named executable instead of the system's default browser.
        Process.Start("IExplore", "http://www.publisher.example")
    End Sub 'lnklblBrirador_LinkClicked

    Private Sub lnklblNotepad_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles lnklblNotepad.LinkClicked
        lnklblNotepad.LinkVisited = True
        Process.Start("notepad")
    End Sub 'lnklblNotepad_LinkClicked
End Class
