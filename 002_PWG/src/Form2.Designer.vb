<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
    Me.CharListUI = New System.Windows.Forms.TextBox()
    Me.SuspendLayout()
    '
    'CharListUI
    '
    Me.CharListUI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CharListUI.Location = New System.Drawing.Point(0, 0)
    Me.CharListUI.Multiline = True
    Me.CharListUI.Name = "CharListUI"
    Me.CharListUI.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.CharListUI.Size = New System.Drawing.Size(800, 450)
    Me.CharListUI.TabIndex = 0
    Me.CharListUI.WordWrap = False
    '
    'Form2
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(800, 450)
    Me.Controls.Add(Me.CharListUI)
    Me.Name = "Form2"
    Me.Text = "Form2"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents CharListUI As System.Windows.Forms.TextBox
End Class
