<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSummary
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.Add("Computer", 100)
        Me.ListView1.Columns.Add("Time In", 140)
        Me.ListView1.Columns.Add("Notify", 100)
        Me.ListView1.Columns.Add("Total Time", 100)
        Me.ListView1.Columns.Add("Amount", 100)
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Name = "ListView1"
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'FormSummary
        '
        Me.ClientSize = New System.Drawing.Size(560, 200)
        Me.Controls.Add(Me.ListView1)
        Me.Name = "FormSummary"
        Me.Text = "View All"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView

End Class
