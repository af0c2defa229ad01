''' <summary>
''' Lets the user browse for a file into a text box, and opens a password-protected Access database
''' in a new, visible Access window.
''' </summary>
Public Class Form1

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then txtPath.Text = OpenFileDialog1.FileName
    End Sub

    Sub OpenAccess(ByVal FileName As String, Optional Password As String = "")
        Dim accAPP As Microsoft.Office.Interop.Access.Application

        ' Each call starts a separate Access instance through COM.
        accAPP = CreateObject("Access.Application")
        accAPP.Visible = True
        ' False opens the database shared rather than exclusive.
        accAPP.OpenCurrentDatabase(FileName, False, Password)
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click

        ' The database path is built from the folder holding the running executable.
        OpenAccess(Windows.Forms.Application.StartupPath & "\Start.accdb", "<database-password>")
    End Sub
End Class
