using Microsoft.VisualBasic.CompilerServices;
namespace XC14700
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	partial class FileBrwse : global::System.Windows.Forms.Form
	{
		
		//Form overrides dispose to clean up the component list.
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool Disposing)
		{
			if (Disposing) {
				if (components != null) {
					components.Dispose();
				}
			}
			base.Dispose(Disposing);
		}
		
		
		//Required by the Windows Form Designer
		private global::System.ComponentModel.IContainer components;
		public global::System.Windows.Forms.ToolTip ToolTip1;
		private global::System.Windows.Forms.Button _cbOK;
		
		public virtual global::System.Windows.Forms.Button cbOK {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get {
				return _cbOK;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_cbOK != null) {
					_cbOK.Click -= cbOK_Click;
				}
				_cbOK = value;
				if (_cbOK != null) {
					_cbOK.Click += cbOK_Click;
				}
			}
		}
		private global::Microsoft.VisualBasic.Compatibility.VB6.FileListBox _File1;
		
		public virtual global::Microsoft.VisualBasic.Compatibility.VB6.FileListBox File1 {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get {
				return _File1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_File1 != null) {
					_File1.DoubleClick -= File1_DoubleClick;
				}
				_File1 = value;
				if (_File1 != null) {
					_File1.DoubleClick += File1_DoubleClick;
				}
			}
		}
		private global::Microsoft.VisualBasic.Compatibility.VB6.DirListBox _Dir1;
		
		public virtual global::Microsoft.VisualBasic.Compatibility.VB6.DirListBox Dir1 {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get {
				return _Dir1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_Dir1 != null) {
					_Dir1.Change -= Dir1_Change;
				}
				_Dir1 = value;
				if (_Dir1 != null) {
					_Dir1.Change += Dir1_Change;
				}
			}
		}
		private global::Microsoft.VisualBasic.Compatibility.VB6.DriveListBox _Drive1;
		
		public virtual global::Microsoft.VisualBasic.Compatibility.VB6.DriveListBox Drive1 {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get {
				return _Drive1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_Drive1 != null) {
					_Drive1.SelectedIndexChanged -= Drive1_SelectedIndexChanged;
				}
				_Drive1 = value;
				if (_Drive1 != null) {
					_Drive1.SelectedIndexChanged += Drive1_SelectedIndexChanged;
				}
			}
		}
		private global::System.Windows.Forms.HelpProvider _SAFHelpProvider;
		
		internal virtual global::System.Windows.Forms.HelpProvider SAFHelpProvider {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get {
				return _SAFHelpProvider;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_SAFHelpProvider = value;
			}
		}
		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[global::System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new global::System.ComponentModel.Container();
			this.ToolTip1 = new global::System.Windows.Forms.ToolTip(this.components);
			this.cbOK = new global::System.Windows.Forms.Button();
			this.File1 = new global::Microsoft.VisualBasic.Compatibility.VB6.FileListBox();
			this.Dir1 = new global::Microsoft.VisualBasic.Compatibility.VB6.DirListBox();
			this.Drive1 = new global::Microsoft.VisualBasic.Compatibility.VB6.DriveListBox();
			this.SAFHelpProvider = new global::System.Windows.Forms.HelpProvider();
			this.SuspendLayout();
			//
			//cbOK
			//
			this.cbOK.BackColor = global::System.Drawing.SystemColors.Control;
			this.cbOK.Cursor = global::System.Windows.Forms.Cursors.Default;
			this.cbOK.Font = new global::System.Drawing.Font("Tahoma", 8.25F, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.cbOK.ForeColor = global::System.Drawing.SystemColors.ControlText;
			this.cbOK.Location = new global::System.Drawing.Point((int)43, (int)171);
			this.cbOK.Name = "cbOK";
			this.cbOK.RightToLeft = global::System.Windows.Forms.RightToLeft.No;
			this.cbOK.Size = new global::System.Drawing.Size((int)57, (int)25);
			this.cbOK.TabIndex = 3;
			this.cbOK.Text = "&OK";
			this.cbOK.UseVisualStyleBackColor = false;
			//
			//File1
			//
			this.File1.BackColor = global::System.Drawing.SystemColors.Window;
			this.File1.Cursor = global::System.Windows.Forms.Cursors.Default;
			this.File1.Font = new global::System.Drawing.Font("Tahoma", 8.25F, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.File1.ForeColor = global::System.Drawing.SystemColors.WindowText;
			this.File1.FormattingEnabled = true;
			this.File1.Location = new global::System.Drawing.Point((int)168, (int)40);
			this.File1.Name = "File1";
			this.File1.Pattern = "*.*";
			this.File1.Size = new global::System.Drawing.Size((int)137, (int)95);
			this.File1.TabIndex = 2;
			this.File1.Visible = false;
			//
			//Dir1
			//
			this.Dir1.BackColor = global::System.Drawing.SystemColors.Window;
			this.Dir1.Cursor = global::System.Windows.Forms.Cursors.Default;
			this.Dir1.Font = new global::System.Drawing.Font("Tahoma", 8.25F, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.Dir1.ForeColor = global::System.Drawing.SystemColors.WindowText;
			this.Dir1.FormattingEnabled = true;
			this.Dir1.IntegralHeight = false;
			this.Dir1.Location = new global::System.Drawing.Point((int)8, (int)40);
			this.Dir1.Name = "Dir1";
			this.Dir1.Size = new global::System.Drawing.Size((int)145, (int)96);
			this.Dir1.TabIndex = 1;
			//
			//Drive1
			//
			this.Drive1.BackColor = global::System.Drawing.SystemColors.Window;
			this.Drive1.Cursor = global::System.Windows.Forms.Cursors.Default;
			this.Drive1.Font = new global::System.Drawing.Font("Tahoma", 8.25F, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.Drive1.ForeColor = global::System.Drawing.SystemColors.WindowText;
			this.Drive1.FormattingEnabled = true;
			this.Drive1.Location = new global::System.Drawing.Point((int)8, (int)8);
			this.Drive1.Name = "Drive1";
			this.Drive1.Size = new global::System.Drawing.Size((int)145, (int)22);
			this.Drive1.TabIndex = 0;
			//
			//FileBrwse
			//
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = global::System.Drawing.SystemColors.Control;
			this.ClientSize = new global::System.Drawing.Size((int)162, (int)209);
			this.Controls.Add(this.cbOK);
			this.Controls.Add(this.File1);
			this.Controls.Add(this.Dir1);
			this.Controls.Add(this.Drive1);
			this.Cursor = global::System.Windows.Forms.Cursors.Default;
			this.Font = new global::System.Drawing.Font("Tahoma", 8.25F, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			this.Location = new global::System.Drawing.Point((int)4, (int)23);
			this.Name = "FileBrwse";
			this.RightToLeft = global::System.Windows.Forms.RightToLeft.No;
			this.StartPosition = global::System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "File Browse";
			this.ResumeLayout(false);
		}
	}
}
