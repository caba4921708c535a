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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
    Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.MinUI = New System.Windows.Forms.NumericUpDown()
    Me.MaxUI = New System.Windows.Forms.NumericUpDown()
    Me.UniAllUI = New System.Windows.Forms.RadioButton()
    Me.UniNoCJKPictUI = New System.Windows.Forms.RadioButton()
    Me.UniLetterDigitUI = New System.Windows.Forms.RadioButton()
    Me.UniSymbolsUI = New System.Windows.Forms.RadioButton()
    Me.HieroglyphsUI = New System.Windows.Forms.RadioButton()
    Me.ASCIIAllUI = New System.Windows.Forms.RadioButton()
    Me.ASCIILetterDigitUI = New System.Windows.Forms.RadioButton()
    Me.ASCIIDigitUI = New System.Windows.Forms.RadioButton()
    Me.RunesUI = New System.Windows.Forms.RadioButton()
    Me.GUIDUI = New System.Windows.Forms.RadioButton()
    Me.MultiplePWUI = New System.Windows.Forms.CheckBox()
    Me.PWResultUI = New System.Windows.Forms.TextBox()
    Me.GenerateUI = New System.Windows.Forms.Button()
    Me.ClipUI = New System.Windows.Forms.Button()
    Me.ClearUI = New System.Windows.Forms.Button()
    Me.AppInfoUI = New System.Windows.Forms.Label()
    Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
    Me.UpperLowerUI = New System.Windows.Forms.Button()
    Me.ToFileUI = New System.Windows.Forms.Button()
    Me.ToggleFontUI = New System.Windows.Forms.Button()
    Me.ToggleFontSizeUI = New System.Windows.Forms.Button()
    Me.ListBaseUI = New System.Windows.Forms.Button()
    Me.PictUI = New System.Windows.Forms.RadioButton()
    Me.FlowLayoutPanel1.SuspendLayout()
    CType(Me.MinUI, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MaxUI, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FlowLayoutPanel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'FlowLayoutPanel1
    '
    Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
    Me.FlowLayoutPanel1.Controls.Add(Me.MinUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.MaxUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.UniAllUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.UniNoCJKPictUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.UniLetterDigitUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.UniSymbolsUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.HieroglyphsUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.ASCIIAllUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.ASCIILetterDigitUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.ASCIIDigitUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.RunesUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.PictUI)
    Me.FlowLayoutPanel1.Controls.Add(Me.GUIDUI)
    Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
    Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
    Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1097, 28)
    Me.FlowLayoutPanel1.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(3, 6)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(63, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "PW length: "
    '
    'MinUI
    '
    Me.MinUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.MinUI.Location = New System.Drawing.Point(72, 3)
    Me.MinUI.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
    Me.MinUI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.MinUI.Name = "MinUI"
    Me.MinUI.Size = New System.Drawing.Size(71, 20)
    Me.MinUI.TabIndex = 1
    Me.MinUI.Value = New Decimal(New Integer() {20, 0, 0, 0})
    '
    'MaxUI
    '
    Me.MaxUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.MaxUI.Location = New System.Drawing.Point(149, 3)
    Me.MaxUI.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
    Me.MaxUI.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
    Me.MaxUI.Name = "MaxUI"
    Me.MaxUI.Size = New System.Drawing.Size(71, 20)
    Me.MaxUI.TabIndex = 2
    Me.MaxUI.Value = New Decimal(New Integer() {25, 0, 0, 0})
    '
    'UniAllUI
    '
    Me.UniAllUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.UniAllUI.AutoSize = True
    Me.UniAllUI.Location = New System.Drawing.Point(226, 4)
    Me.UniAllUI.Name = "UniAllUI"
    Me.UniAllUI.Size = New System.Drawing.Size(52, 17)
    Me.UniAllUI.TabIndex = 3
    Me.UniAllUI.TabStop = True
    Me.UniAllUI.Text = "UniAll"
    Me.UniAllUI.UseVisualStyleBackColor = True
    '
    'UniNoCJKPictUI
    '
    Me.UniNoCJKPictUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.UniNoCJKPictUI.AutoSize = True
    Me.UniNoCJKPictUI.Checked = True
    Me.UniNoCJKPictUI.Location = New System.Drawing.Point(284, 4)
    Me.UniNoCJKPictUI.Name = "UniNoCJKPictUI"
    Me.UniNoCJKPictUI.Size = New System.Drawing.Size(92, 17)
    Me.UniNoCJKPictUI.TabIndex = 4
    Me.UniNoCJKPictUI.TabStop = True
    Me.UniNoCJKPictUI.Text = "UniNoCJKPict"
    Me.UniNoCJKPictUI.UseVisualStyleBackColor = True
    '
    'UniLetterDigitUI
    '
    Me.UniLetterDigitUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.UniLetterDigitUI.AutoSize = True
    Me.UniLetterDigitUI.Location = New System.Drawing.Point(382, 4)
    Me.UniLetterDigitUI.Name = "UniLetterDigitUI"
    Me.UniLetterDigitUI.Size = New System.Drawing.Size(89, 17)
    Me.UniLetterDigitUI.TabIndex = 5
    Me.UniLetterDigitUI.TabStop = True
    Me.UniLetterDigitUI.Text = "UniLetterDigit"
    Me.UniLetterDigitUI.UseVisualStyleBackColor = True
    '
    'UniSymbolsUI
    '
    Me.UniSymbolsUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.UniSymbolsUI.AutoSize = True
    Me.UniSymbolsUI.Location = New System.Drawing.Point(477, 4)
    Me.UniSymbolsUI.Name = "UniSymbolsUI"
    Me.UniSymbolsUI.Size = New System.Drawing.Size(80, 17)
    Me.UniSymbolsUI.TabIndex = 6
    Me.UniSymbolsUI.TabStop = True
    Me.UniSymbolsUI.Text = "UniSymbols"
    Me.UniSymbolsUI.UseVisualStyleBackColor = True
    '
    'HieroglyphsUI
    '
    Me.HieroglyphsUI.AutoSize = True
    Me.HieroglyphsUI.Location = New System.Drawing.Point(563, 3)
    Me.HieroglyphsUI.Name = "HieroglyphsUI"
    Me.HieroglyphsUI.Size = New System.Drawing.Size(80, 17)
    Me.HieroglyphsUI.TabIndex = 7
    Me.HieroglyphsUI.TabStop = True
    Me.HieroglyphsUI.Text = "Hieroglyphs"
    Me.HieroglyphsUI.UseVisualStyleBackColor = True
    '
    'ASCIIAllUI
    '
    Me.ASCIIAllUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ASCIIAllUI.AutoSize = True
    Me.ASCIIAllUI.Location = New System.Drawing.Point(649, 4)
    Me.ASCIIAllUI.Name = "ASCIIAllUI"
    Me.ASCIIAllUI.Size = New System.Drawing.Size(63, 17)
    Me.ASCIIAllUI.TabIndex = 8
    Me.ASCIIAllUI.TabStop = True
    Me.ASCIIAllUI.Text = "ASCIIAll"
    Me.ASCIIAllUI.UseVisualStyleBackColor = True
    '
    'ASCIILetterDigitUI
    '
    Me.ASCIILetterDigitUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ASCIILetterDigitUI.AutoSize = True
    Me.ASCIILetterDigitUI.Location = New System.Drawing.Point(718, 4)
    Me.ASCIILetterDigitUI.Name = "ASCIILetterDigitUI"
    Me.ASCIILetterDigitUI.Size = New System.Drawing.Size(100, 17)
    Me.ASCIILetterDigitUI.TabIndex = 9
    Me.ASCIILetterDigitUI.TabStop = True
    Me.ASCIILetterDigitUI.Text = "ASCIILetterDigit"
    Me.ASCIILetterDigitUI.UseVisualStyleBackColor = True
    '
    'ASCIIDigitUI
    '
    Me.ASCIIDigitUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ASCIIDigitUI.AutoSize = True
    Me.ASCIIDigitUI.Location = New System.Drawing.Point(824, 4)
    Me.ASCIIDigitUI.Name = "ASCIIDigitUI"
    Me.ASCIIDigitUI.Size = New System.Drawing.Size(73, 17)
    Me.ASCIIDigitUI.TabIndex = 10
    Me.ASCIIDigitUI.TabStop = True
    Me.ASCIIDigitUI.Text = "ASCIIDigit"
    Me.ASCIIDigitUI.UseVisualStyleBackColor = True
    '
    'RunesUI
    '
    Me.RunesUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.RunesUI.AutoSize = True
    Me.RunesUI.Location = New System.Drawing.Point(903, 4)
    Me.RunesUI.Name = "RunesUI"
    Me.RunesUI.Size = New System.Drawing.Size(56, 17)
    Me.RunesUI.TabIndex = 11
    Me.RunesUI.TabStop = True
    Me.RunesUI.Text = "Runes"
    Me.RunesUI.UseVisualStyleBackColor = True
    '
    'GUIDUI
    '
    Me.GUIDUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.GUIDUI.AutoSize = True
    Me.GUIDUI.Location = New System.Drawing.Point(1018, 4)
    Me.GUIDUI.Name = "GUIDUI"
    Me.GUIDUI.Size = New System.Drawing.Size(52, 17)
    Me.GUIDUI.TabIndex = 13
    Me.GUIDUI.TabStop = True
    Me.GUIDUI.Text = "GUID"
    Me.GUIDUI.UseVisualStyleBackColor = True
    '
    'MultiplePWUI
    '
    Me.MultiplePWUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.MultiplePWUI.AutoSize = True
    Me.MultiplePWUI.Location = New System.Drawing.Point(3, 6)
    Me.MultiplePWUI.Name = "MultiplePWUI"
    Me.MultiplePWUI.Size = New System.Drawing.Size(80, 17)
    Me.MultiplePWUI.TabIndex = 1
    Me.MultiplePWUI.Text = "MultiplePW"
    Me.MultiplePWUI.UseVisualStyleBackColor = True
    '
    'PWResultUI
    '
    Me.PWResultUI.AcceptsTab = True
    Me.PWResultUI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PWResultUI.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PWResultUI.Location = New System.Drawing.Point(12, 63)
    Me.PWResultUI.Multiline = True
    Me.PWResultUI.Name = "PWResultUI"
    Me.PWResultUI.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.PWResultUI.Size = New System.Drawing.Size(1073, 137)
    Me.PWResultUI.TabIndex = 2
    Me.PWResultUI.WordWrap = False
    '
    'GenerateUI
    '
    Me.GenerateUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.GenerateUI.AutoSize = True
    Me.GenerateUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.GenerateUI.Location = New System.Drawing.Point(89, 3)
    Me.GenerateUI.Name = "GenerateUI"
    Me.GenerateUI.Size = New System.Drawing.Size(64, 23)
    Me.GenerateUI.TabIndex = 2
    Me.GenerateUI.Text = "Generate."
    Me.GenerateUI.UseVisualStyleBackColor = True
    '
    'ClipUI
    '
    Me.ClipUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ClipUI.AutoSize = True
    Me.ClipUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ClipUI.Location = New System.Drawing.Point(248, 3)
    Me.ClipUI.Name = "ClipUI"
    Me.ClipUI.Size = New System.Drawing.Size(50, 23)
    Me.ClipUI.TabIndex = 4
    Me.ClipUI.Text = "ToClip."
    Me.ClipUI.UseVisualStyleBackColor = True
    '
    'ClearUI
    '
    Me.ClearUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ClearUI.AutoSize = True
    Me.ClearUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ClearUI.Location = New System.Drawing.Point(365, 3)
    Me.ClearUI.Name = "ClearUI"
    Me.ClearUI.Size = New System.Drawing.Size(44, 23)
    Me.ClearUI.TabIndex = 6
    Me.ClearUI.Text = "Clear."
    Me.ClearUI.UseVisualStyleBackColor = True
    '
    'AppInfoUI
    '
    Me.AppInfoUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.AppInfoUI.AutoSize = True
    Me.AppInfoUI.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.AppInfoUI.Location = New System.Drawing.Point(696, 5)
    Me.AppInfoUI.Name = "AppInfoUI"
    Me.AppInfoUI.Size = New System.Drawing.Size(341, 18)
    Me.AppInfoUI.TabIndex = 10
    Me.AppInfoUI.Text = "Uses System.Security.Cryptography.RandomNumberGenerator ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "With MultiplePW there must be a username on " &
    "each line. Username and PW are separated by TAB."
    '
    'FlowLayoutPanel2
    '
    Me.FlowLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.FlowLayoutPanel2.Controls.Add(Me.MultiplePWUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.GenerateUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.UpperLowerUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.ClipUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.ToFileUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.ClearUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.ToggleFontUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.ToggleFontSizeUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.ListBaseUI)
    Me.FlowLayoutPanel2.Controls.Add(Me.AppInfoUI)
    Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 29)
    Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
    Me.FlowLayoutPanel2.Size = New System.Drawing.Size(1097, 28)
    Me.FlowLayoutPanel2.TabIndex = 1
    '
    'UpperLowerUI
    '
    Me.UpperLowerUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.UpperLowerUI.AutoSize = True
    Me.UpperLowerUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.UpperLowerUI.Location = New System.Drawing.Point(159, 3)
    Me.UpperLowerUI.Name = "UpperLowerUI"
    Me.UpperLowerUI.Size = New System.Drawing.Size(83, 23)
    Me.UpperLowerUI.TabIndex = 3
    Me.UpperLowerUI.Text = "Upper/Lower."
    Me.UpperLowerUI.UseVisualStyleBackColor = True
    '
    'ToFileUI
    '
    Me.ToFileUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ToFileUI.AutoSize = True
    Me.ToFileUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ToFileUI.Location = New System.Drawing.Point(304, 3)
    Me.ToFileUI.Name = "ToFileUI"
    Me.ToFileUI.Size = New System.Drawing.Size(55, 23)
    Me.ToFileUI.TabIndex = 5
    Me.ToFileUI.Text = "ToFile..."
    Me.ToFileUI.UseVisualStyleBackColor = True
    '
    'ToggleFontUI
    '
    Me.ToggleFontUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ToggleFontUI.AutoSize = True
    Me.ToggleFontUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ToggleFontUI.Location = New System.Drawing.Point(415, 3)
    Me.ToggleFontUI.Name = "ToggleFontUI"
    Me.ToggleFontUI.Size = New System.Drawing.Size(74, 23)
    Me.ToggleFontUI.TabIndex = 7
    Me.ToggleFontUI.Text = "Toggle font."
    Me.ToggleFontUI.UseVisualStyleBackColor = True
    '
    'ToggleFontSizeUI
    '
    Me.ToggleFontSizeUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ToggleFontSizeUI.AutoSize = True
    Me.ToggleFontSizeUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ToggleFontSizeUI.Location = New System.Drawing.Point(495, 3)
    Me.ToggleFontSizeUI.Name = "ToggleFontSizeUI"
    Me.ToggleFontSizeUI.Size = New System.Drawing.Size(95, 23)
    Me.ToggleFontSizeUI.TabIndex = 8
    Me.ToggleFontSizeUI.Text = "Toggle font size."
    Me.ToggleFontSizeUI.UseVisualStyleBackColor = True
    '
    'ListBaseUI
    '
    Me.ListBaseUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ListBaseUI.AutoSize = True
    Me.ListBaseUI.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ListBaseUI.Location = New System.Drawing.Point(596, 3)
    Me.ListBaseUI.Name = "ListBaseUI"
    Me.ListBaseUI.Size = New System.Drawing.Size(94, 23)
    Me.ListBaseUI.TabIndex = 9
    Me.ListBaseUI.Text = "List Char Base..."
    Me.ListBaseUI.UseVisualStyleBackColor = True
    '
    'PictUI
    '
    Me.PictUI.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.PictUI.BackgroundImage = CType(resources.GetObject("PictUI.BackgroundImage"), System.Drawing.Image)
    Me.PictUI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
    Me.PictUI.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.PictUI.Location = New System.Drawing.Point(965, 4)
    Me.PictUI.Name = "PictUI"
    Me.PictUI.Size = New System.Drawing.Size(47, 17)
    Me.PictUI.TabIndex = 12
    Me.PictUI.TabStop = True
    Me.PictUI.Text = "   "
    Me.PictUI.UseVisualStyleBackColor = True
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1097, 212)
    Me.Controls.Add(Me.FlowLayoutPanel2)
    Me.Controls.Add(Me.PWResultUI)
    Me.Controls.Add(Me.FlowLayoutPanel1)
    Me.Name = "Form1"
    Me.Text = "Form1"
    Me.FlowLayoutPanel1.ResumeLayout(False)
    Me.FlowLayoutPanel1.PerformLayout()
    CType(Me.MinUI, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MaxUI, System.ComponentModel.ISupportInitialize).EndInit()
    Me.FlowLayoutPanel2.ResumeLayout(False)
    Me.FlowLayoutPanel2.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
  Friend WithEvents MinUI As System.Windows.Forms.NumericUpDown
  Friend WithEvents MaxUI As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents UniAllUI As System.Windows.Forms.RadioButton
  Friend WithEvents UniNoCJKPictUI As System.Windows.Forms.RadioButton
  Friend WithEvents UniLetterDigitUI As System.Windows.Forms.RadioButton
  Friend WithEvents UniSymbolsUI As System.Windows.Forms.RadioButton
  Friend WithEvents ASCIIAllUI As System.Windows.Forms.RadioButton
  Friend WithEvents ASCIILetterDigitUI As System.Windows.Forms.RadioButton
  Friend WithEvents MultiplePWUI As System.Windows.Forms.CheckBox
  Friend WithEvents PWResultUI As System.Windows.Forms.TextBox
  Friend WithEvents GenerateUI As System.Windows.Forms.Button
  Friend WithEvents ClipUI As System.Windows.Forms.Button
  Friend WithEvents ClearUI As System.Windows.Forms.Button
  Friend WithEvents AppInfoUI As System.Windows.Forms.Label
  Friend WithEvents ASCIIDigitUI As System.Windows.Forms.RadioButton
  Friend WithEvents HieroglyphsUI As System.Windows.Forms.RadioButton
  Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
  Friend WithEvents ToggleFontUI As System.Windows.Forms.Button
  Friend WithEvents ListBaseUI As System.Windows.Forms.Button
  Friend WithEvents GUIDUI As System.Windows.Forms.RadioButton
  Friend WithEvents RunesUI As System.Windows.Forms.RadioButton
  Friend WithEvents UpperLowerUI As System.Windows.Forms.Button
  Friend WithEvents ToFileUI As System.Windows.Forms.Button
  Friend WithEvents ToggleFontSizeUI As System.Windows.Forms.Button
  Friend WithEvents PictUI As System.Windows.Forms.RadioButton
End Class
