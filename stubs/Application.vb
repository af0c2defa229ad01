' Stand-in for Microsoft Access (Access.Application), which cannot run here: it checks the
' database file and writes one line naming what it opened instead of showing Access.
<Global.System.Runtime.InteropServices.ProgId("Access.Application")>
Public Class Application

    Public Property Visible As Boolean

    Public Sub OpenCurrentDatabase(filepath As String, Optional Exclusive As Boolean = False, Optional bstrPassword As String = "")
        If Not IO.File.Exists(filepath) Then Throw New IO.FileNotFoundException("Access could not find the database " & filepath, filepath)
        Console.WriteLine("Access opened " & filepath & If(Exclusive, " exclusive", " shared") & " with password " & bstrPassword)
    End Sub
End Class
