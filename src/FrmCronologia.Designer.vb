<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCronologia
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
        Me.ListBoxCronologia = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'ListBoxCronologia
        '
        Me.ListBoxCronologia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxCronologia.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxCronologia.FormattingEnabled = True
        Me.ListBoxCronologia.HorizontalScrollbar = True
        Me.ListBoxCronologia.IntegralHeight = False
        Me.ListBoxCronologia.ItemHeight = 16
        Me.ListBoxCronologia.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxCronologia.Name = "ListBoxCronologia"
        Me.ListBoxCronologia.Size = New System.Drawing.Size(451, 300)
        Me.ListBoxCronologia.TabIndex = 0
        '
        'FrmCronologia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 300)
        Me.Controls.Add(Me.ListBoxCronologia)
        Me.Name = "FrmCronologia"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Cronologia"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxCronologia As System.Windows.Forms.ListBox
End Class
