<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SQLQuery
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Query = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Query
        '
        Me.Query.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Query.Location = New System.Drawing.Point(0, 0)
        Me.Query.Multiline = True
        Me.Query.Name = "Query"
        Me.Query.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Query.Size = New System.Drawing.Size(484, 261)
        Me.Query.TabIndex = 0
        Me.Query.WordWrap = False
        '
        'SQLQuery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 261)
        Me.Controls.Add(Me.Query)
        Me.Name = "SQLQuery"
        Me.Text = "SQL Query"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Query As System.Windows.Forms.TextBox
End Class
