''' <summary>
''' About box, opened by GSPlayer.Pic_Click when no map preview is shown. It shows the program's
''' name and version from its assembly; OK closes it.
''' </summary>
Public Class frmabout
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmabout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim info As System.Reflection.AssemblyName = GetType(frmabout).Assembly.GetName()
        Labname.Text = info.Name
        Labversion.Text = "版本 " & info.Version.ToString
    End Sub
End Class
