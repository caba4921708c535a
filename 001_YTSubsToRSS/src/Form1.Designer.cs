namespace YTSubsToRSS
{
    partial class Form1
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;
 
        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code
 
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.GoUI = new System.Windows.Forms.Button();
            this.HelpUI = new System.Windows.Forms.Button();
            this.ResultUI = new System.Windows.Forms.TextBox();
            this.SuspendLayout();
            // 
            // GoUI
            // 
            this.GoUI.Location = new System.Drawing.Point(12, 12);
            this.GoUI.Name = "GoUI";
            this.GoUI.Size = new System.Drawing.Size(75, 23);
            this.GoUI.TabIndex = 0;
            this.GoUI.Text = "Go...";
            this.GoUI.UseVisualStyleBackColor = true;
            this.GoUI.Click += new System.EventHandler(this.GoUI_Click);
            // 
            // HelpUI
            // 
            this.HelpUI.Location = new System.Drawing.Point(93, 12);
            this.HelpUI.Name = "HelpUI";
            this.HelpUI.Size = new System.Drawing.Size(75, 23);
            this.HelpUI.TabIndex = 1;
            this.HelpUI.Text = "Help.";
            this.HelpUI.UseVisualStyleBackColor = true;
            this.HelpUI.Click += new System.EventHandler(this.HelpUI_Click);
            // 
            // ResultUI
            // 
            this.ResultUI.Anchor = ((System.Windows.Forms.AnchorStyles)((((
            System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.ResultUI.Location = new System.Drawing.Point(12, 41);
            this.ResultUI.Multiline = true;
            this.ResultUI.Name = "ResultUI";
            this.ResultUI.ReadOnly = true;
            this.ResultUI.ScrollBars = System.Windows.Forms.ScrollBars.Both;
            this.ResultUI.Size = new System.Drawing.Size(568, 257);
            this.ResultUI.TabIndex = 2;
            this.ResultUI.WordWrap = false;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(592, 310);
            this.Controls.Add(this.ResultUI);
            this.Controls.Add(this.HelpUI);
            this.Controls.Add(this.GoUI);
            this.Name = "Form1";
            this.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show;
            this.Text = "YTSubsToRSS";
            this.ResumeLayout(false);
            this.PerformLayout();

        }
 
        #endregion
 
        internal System.Windows.Forms.Button GoUI;
        internal System.Windows.Forms.Button HelpUI;
        internal System.Windows.Forms.TextBox ResultUI;
    }
}
