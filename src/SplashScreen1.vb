''' <summary>
''' Fills its labels from assembly info on load, and when its layout panel is clicked shows Form1
''' and hides itself.
''' </summary>
Public NotInheritable Class SplashScreen1
    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' With no title set, the assembly name is shown instead.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The label's own text is the format string, so version 3.7 puts 3 in placeholder 0 and 7
        ' in placeholder 1.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, _
             My.Application.Info.Version.Minor)
        Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub MainLayoutPanel_Click(sender As Object, e As EventArgs) Handles MainLayoutPanel.Click
        Form1.Show()
        Me.Visible = False
    End Sub
End Class
