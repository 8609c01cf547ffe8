<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXCONTESTitu
    Inherits FormDXCONTESTcqz

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FormDXCONTESTitu
        '
        Me.Name = "FormDXCONTESTitu"
        Me.Text = "Contest ITU Zones"
        Me.ResumeLayout(False)

    End Sub
End Class
