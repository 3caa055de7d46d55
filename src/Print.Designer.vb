<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Print))
        Me.CloseButton = New System.Windows.Forms.Button
        Me.RangeTextBox = New System.Windows.Forms.TextBox
        Me.RangeGroupBox = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintINIButton = New System.Windows.Forms.Button
        Me.OpenButton = New System.Windows.Forms.Button
        Me.RangeGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(12, 99)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(128, 23)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'RangeTextBox
        '
        Me.RangeTextBox.Location = New System.Drawing.Point(6, 52)
        Me.RangeTextBox.Name = "RangeTextBox"
        Me.RangeTextBox.Size = New System.Drawing.Size(122, 20)
        Me.RangeTextBox.TabIndex = 0
        '
        'RangeGroupBox
        '
        Me.RangeGroupBox.Controls.Add(Me.Label1)
        Me.RangeGroupBox.Controls.Add(Me.RangeTextBox)
        Me.RangeGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.RangeGroupBox.Name = "RangeGroupBox"
        Me.RangeGroupBox.Size = New System.Drawing.Size(134, 81)
        Me.RangeGroupBox.TabIndex = 0
        Me.RangeGroupBox.TabStop = False
        Me.RangeGroupBox.Text = "Range of Cards to Print"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 26)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "You may use '-' and ',' " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to separate values."
        '
        'PrintINIButton
        '
        Me.PrintINIButton.Location = New System.Drawing.Point(152, 62)
        Me.PrintINIButton.Name = "PrintINIButton"
        Me.PrintINIButton.Size = New System.Drawing.Size(128, 58)
        Me.PrintINIButton.TabIndex = 2
        Me.PrintINIButton.Text = "Print"
        Me.PrintINIButton.UseVisualStyleBackColor = True
        '
        'OpenButton
        '
        Me.OpenButton.Location = New System.Drawing.Point(152, 5)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(128, 51)
        Me.OpenButton.TabIndex = 1
        Me.OpenButton.Text = "Open in Notepad"
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(292, 132)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.PrintINIButton)
        Me.Controls.Add(Me.RangeGroupBox)
        Me.Controls.Add(Me.CloseButton)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Discovery FlashCards - Print"
        Me.RangeGroupBox.ResumeLayout(False)
        Me.RangeGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents RangeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RangeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PrintINIButton As System.Windows.Forms.Button
    Friend WithEvents OpenButton As System.Windows.Forms.Button
End Class
