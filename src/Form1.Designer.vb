<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.btnStandard = New System.Windows.Forms.Button
        Me.btnNonStandard = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnStandard
        '
        Me.btnStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStandard.Location = New System.Drawing.Point(40, 30)
        Me.btnStandard.Name = "btnStandard"
        Me.btnStandard.Size = New System.Drawing.Size(260, 40)
        Me.btnStandard.TabIndex = 0
        Me.btnStandard.Text = "Standard type Rolling Stock"
        Me.btnStandard.UseVisualStyleBackColor = True
        '
        'btnNonStandard
        '
        Me.btnNonStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNonStandard.Location = New System.Drawing.Point(40, 90)
        Me.btnNonStandard.Name = "btnNonStandard"
        Me.btnNonStandard.Size = New System.Drawing.Size(260, 40)
        Me.btnNonStandard.TabIndex = 1
        Me.btnNonStandard.Text = "Non standard type Rolling Stock"
        Me.btnNonStandard.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 160)
        Me.Controls.Add(Me.btnNonStandard)
        Me.Controls.Add(Me.btnStandard)
        Me.Name = "Form1"
        Me.Text = "Rail Stresses"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnStandard As System.Windows.Forms.Button
    Friend WithEvents btnNonStandard As System.Windows.Forms.Button
End Class
