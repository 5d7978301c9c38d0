namespace PuWinPlusa
{
	partial class frmCopiar
	{
		private System.ComponentModel.IContainer components = null;

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code

		private void InitializeComponent()
		{
			this.Label1 = new System.Windows.Forms.Label();
			this.LblArchivo = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// Label1
			//
			this.Label1.AutoSize = true;
			this.Label1.Location = new System.Drawing.Point(12, 15);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(150, 13);
			this.Label1.TabIndex = 0;
			this.Label1.Text = "Actualizando el sistema. Copiando:";
			//
			// LblArchivo
			//
			this.LblArchivo.Location = new System.Drawing.Point(12, 40);
			this.LblArchivo.Name = "LblArchivo";
			this.LblArchivo.Size = new System.Drawing.Size(360, 20);
			this.LblArchivo.TabIndex = 1;
			//
			// frmCopiar
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(384, 76);
			this.ControlBox = false;
			this.Controls.Add(this.LblArchivo);
			this.Controls.Add(this.Label1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Name = "frmCopiar";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Mellenor";
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		#endregion

		private System.Windows.Forms.Label Label1;
		public System.Windows.Forms.Label LblArchivo;
	}
}
