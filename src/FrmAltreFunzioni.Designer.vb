<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAltreFunzioni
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
        Me.components = New System.ComponentModel.Container()
        Me.PulsSec = New System.Windows.Forms.Button()
        Me.PulsCosec = New System.Windows.Forms.Button()
        Me.PulsCotg = New System.Windows.Forms.Button()
        Me.PulsArcCotg = New System.Windows.Forms.Button()
        Me.PulsSech = New System.Windows.Forms.Button()
        Me.PulsCosech = New System.Windows.Forms.Button()
        Me.PulsCotgh = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'PulsSec
        '
        Me.PulsSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSec.ForeColor = System.Drawing.Color.Blue
        Me.PulsSec.Location = New System.Drawing.Point(6, 6)
        Me.PulsSec.Name = "PulsSec"
        Me.PulsSec.Size = New System.Drawing.Size(50, 22)
        Me.PulsSec.TabIndex = 0
        Me.PulsSec.Tag = "1/COS"
        Me.PulsSec.Text = "SEC"
        Me.ToolTip1.SetToolTip(Me.PulsSec, "Secante: 1/COS(x)")
        Me.PulsSec.UseVisualStyleBackColor = True
        '
        'PulsCosec
        '
        Me.PulsCosec.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCosec.ForeColor = System.Drawing.Color.Blue
        Me.PulsCosec.Location = New System.Drawing.Point(60, 6)
        Me.PulsCosec.Name = "PulsCosec"
        Me.PulsCosec.Size = New System.Drawing.Size(50, 22)
        Me.PulsCosec.TabIndex = 1
        Me.PulsCosec.Tag = "1/SIN"
        Me.PulsCosec.Text = "COSEC"
        Me.ToolTip1.SetToolTip(Me.PulsCosec, "Cosecante: 1/SIN(x)")
        Me.PulsCosec.UseVisualStyleBackColor = True
        '
        'PulsCotg
        '
        Me.PulsCotg.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCotg.ForeColor = System.Drawing.Color.Blue
        Me.PulsCotg.Location = New System.Drawing.Point(114, 6)
        Me.PulsCotg.Name = "PulsCotg"
        Me.PulsCotg.Size = New System.Drawing.Size(50, 22)
        Me.PulsCotg.TabIndex = 2
        Me.PulsCotg.Tag = "1/TAN"
        Me.PulsCotg.Text = "COTG"
        Me.ToolTip1.SetToolTip(Me.PulsCotg, "Cotangente: 1/TAN(x)")
        Me.PulsCotg.UseVisualStyleBackColor = True
        '
        'PulsArcCotg
        '
        Me.PulsArcCotg.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsArcCotg.ForeColor = System.Drawing.Color.Blue
        Me.PulsArcCotg.Location = New System.Drawing.Point(168, 6)
        Me.PulsArcCotg.Name = "PulsArcCotg"
        Me.PulsArcCotg.Size = New System.Drawing.Size(50, 22)
        Me.PulsArcCotg.TabIndex = 3
        Me.PulsArcCotg.Tag = "PI/2-ATAN"
        Me.PulsArcCotg.Text = "ARCCOTG"
        Me.ToolTip1.SetToolTip(Me.PulsArcCotg, "Arcocotangente: PI/2-ATAN(x)")
        Me.PulsArcCotg.UseVisualStyleBackColor = True
        '
        'PulsSech
        '
        Me.PulsSech.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsSech.ForeColor = System.Drawing.Color.Blue
        Me.PulsSech.Location = New System.Drawing.Point(6, 34)
        Me.PulsSech.Name = "PulsSech"
        Me.PulsSech.Size = New System.Drawing.Size(50, 22)
        Me.PulsSech.TabIndex = 4
        Me.PulsSech.Tag = "1/COSH"
        Me.PulsSech.Text = "SECH"
        Me.ToolTip1.SetToolTip(Me.PulsSech, "Secante iperbolica: 1/COSH(x)")
        Me.PulsSech.UseVisualStyleBackColor = True
        '
        'PulsCosech
        '
        Me.PulsCosech.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCosech.ForeColor = System.Drawing.Color.Blue
        Me.PulsCosech.Location = New System.Drawing.Point(60, 34)
        Me.PulsCosech.Name = "PulsCosech"
        Me.PulsCosech.Size = New System.Drawing.Size(50, 22)
        Me.PulsCosech.TabIndex = 5
        Me.PulsCosech.Tag = "1/SINH"
        Me.PulsCosech.Text = "COSECH"
        Me.ToolTip1.SetToolTip(Me.PulsCosech, "Cosecante iperbolica: 1/SINH(x)")
        Me.PulsCosech.UseVisualStyleBackColor = True
        '
        'PulsCotgh
        '
        Me.PulsCotgh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsCotgh.ForeColor = System.Drawing.Color.Blue
        Me.PulsCotgh.Location = New System.Drawing.Point(114, 34)
        Me.PulsCotgh.Name = "PulsCotgh"
        Me.PulsCotgh.Size = New System.Drawing.Size(50, 22)
        Me.PulsCotgh.TabIndex = 6
        Me.PulsCotgh.Tag = "1/TANH"
        Me.PulsCotgh.Text = "COTGH"
        Me.ToolTip1.SetToolTip(Me.PulsCotgh, "Cotangente iperbolica: 1/TANH(x)")
        Me.PulsCotgh.UseVisualStyleBackColor = True
        '
        'FrmAltreFunzioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(222, 62)
        Me.Controls.Add(Me.PulsSec)
        Me.Controls.Add(Me.PulsCosec)
        Me.Controls.Add(Me.PulsCotg)
        Me.Controls.Add(Me.PulsArcCotg)
        Me.Controls.Add(Me.PulsSech)
        Me.Controls.Add(Me.PulsCosech)
        Me.Controls.Add(Me.PulsCotgh)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAltreFunzioni"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Altre funzioni"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PulsSec As System.Windows.Forms.Button
    Friend WithEvents PulsCosec As System.Windows.Forms.Button
    Friend WithEvents PulsCotg As System.Windows.Forms.Button
    Friend WithEvents PulsArcCotg As System.Windows.Forms.Button
    Friend WithEvents PulsSech As System.Windows.Forms.Button
    Friend WithEvents PulsCosech As System.Windows.Forms.Button
    Friend WithEvents PulsCotgh As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
