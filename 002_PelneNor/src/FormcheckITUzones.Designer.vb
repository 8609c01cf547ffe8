<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormcheckITUzones
    Inherits FormcheckCQzones

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FormcheckITUzones
        '
        Me.Name = "FormcheckITUzones"
        Me.Text = "ITU Zones Update"
        Me.ResumeLayout(False)

    End Sub
End Class
