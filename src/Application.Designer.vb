Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.SaveMySettingsOnExit = True
        End Sub
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Dim grid As New Global.System.Windows.Forms.PropertyGrid()
            grid.Dock = Global.System.Windows.Forms.DockStyle.Fill
            grid.SelectedObject = My.Settings
            Me.MainForm = New Global.System.Windows.Forms.Form()
            Me.MainForm.Controls.Add(grid)
        End Sub
    End Class
End Namespace
