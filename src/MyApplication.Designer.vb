Namespace My
    
    Partial Friend Class MyApplication
        
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.SaveMySettingsOnExit = True
        End Sub
        
        Protected Overrides Sub OnCreateMainForm()
            Dim grid As New Global.System.Windows.Forms.PropertyGrid()
            grid.Dock = Global.System.Windows.Forms.DockStyle.Fill
            grid.SelectedObject = My.Settings
            Me.MainForm = New Global.System.Windows.Forms.Form()
            Me.MainForm.Controls.Add(grid)
        End Sub
    End Class
End Namespace
