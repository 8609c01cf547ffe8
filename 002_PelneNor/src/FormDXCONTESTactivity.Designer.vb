<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXCONTESTactivity
    Inherits FormDXCONTESTcqz

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FormDXCONTESTactivity
        '
        Me.Name = "FormDXCONTESTactivity"
        Me.Text = "Contest Activity"
        Me.ResumeLayout(False)

    End Sub
End Class
