/*
 * Lets the user pick a file through linked drive, directory and file lists, then closes the dialog
 * by hiding it. The OK button and a double-click on the file list run the same check. When the
 * built path matches the opener's stored path for the button named in btnName, a VBTools level of
 * 4 is lowered to 2. tSpecFrm and btnName must be set before the user confirms.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace XC14700
{
	
	internal partial class FileBrwse
	{
		[global::System.Diagnostics.DebuggerNonUserCode()]
		public FileBrwse()
		{
			Load += FileBrwse_Load;
			lock (__ENCList) {
				__ENCList.Add(new global::System.WeakReference(this));
			}
			
			// m_IsInitializing is true only while InitializeComponent runs, so IsInitializing lets
			// code tell designer setup apart from later changes.
			m_IsInitializing = true;
			InitializeComponent();
			m_IsInitializing = false;
		}
		
		protected bool IsInitializing {
			get { return m_IsInitializing; }
		}
		
		private static global::System.Collections.ArrayList __ENCList = new global::System.Collections.ArrayList();
		protected bool m_IsInitializing;
		// Set by the form that opens the dialog: the button that opened it ("TI" or "CERT") and
		// that form, which holds tipath and certpath.
		public object tSpecFrm;
		public object btnName;
		
		private void cbOK_Click(object eventSender, System.EventArgs eventArgs)
		{
			if (Operators.ConditionalCompareObjectEqual(btnName, "TI", false)) {
				if (Operators.CompareString(Dir1.Path + "\\" + File1.FileName, Strings.Trim(Conversions.ToString(NewLateBinding.LateGet(tSpecFrm, null, "tipath", new object[] { }, null, null, null))), false) == 0) {
					if (VBTools.TestLevelChg(0) == 4) {
						VBTools.SetLevelChg(0, 2);
					}
				}
			} else if (Operators.ConditionalCompareObjectEqual(btnName, "CERT", false)) {
				if (Operators.CompareString(Dir1.Path + "\\" + File1.FileName, Strings.Trim(Conversions.ToString(NewLateBinding.LateGet(tSpecFrm, null, "certpath", new object[] { }, null, null, null))), false) == 0) {
					if (VBTools.TestLevelChg(0) == 4) {
						VBTools.SetLevelChg(0, 2);
					}
				}
			}
			
			// Hide leaves the form object alive, so the caller can show it again.
			this.Hide();
		}
		
		private void Dir1_Change(object eventSender, System.EventArgs eventArgs)
		{
			try {
				// Keeps the file list on the directory being shown. On failure only a message is
				// shown.
				File1.Path = Dir1.Path;
			} catch (System.Exception ex) {
				VBTools.MessBox("Error changing directories!", 0, "Path Error");
			}
			
		}
		
		private void Drive1_SelectedIndexChanged(object eventSender, System.EventArgs eventArgs)
		{
			try {
				// Points the directory list at the chosen drive. A failure, such as a drive that
				// can't be reached, only shows a message.
				Dir1.Path = Drive1.Drive;
			} catch (System.Exception ex) {
				VBTools.MessBox("Error changing drives, check connection", 0, "I/O error");
			}
			
		}
		
		private void File1_DoubleClick(object eventSender, System.EventArgs eventArgs)
		{
			// Repeats the OK button's check, so a double-click confirms the same way.
			if (Operators.ConditionalCompareObjectEqual(btnName, "TI", false)) {
				if (Operators.CompareString(Dir1.Path + "\\" + File1.FileName, Strings.Trim(Conversions.ToString(NewLateBinding.LateGet(tSpecFrm, null, "tipath", new object[] { }, null, null, null))), false) == 0) {
					if (VBTools.TestLevelChg(0) == 4) {
						VBTools.SetLevelChg(0, 2);
					}
				}
			} else if (Operators.ConditionalCompareObjectEqual(btnName, "CERT", false)) {
				if (Operators.CompareString(Dir1.Path + "\\" + File1.FileName, Strings.Trim(Conversions.ToString(NewLateBinding.LateGet(tSpecFrm, null, "certpath", new object[] { }, null, null, null))), false) == 0) {
					if (VBTools.TestLevelChg(0) == 4) {
						VBTools.SetLevelChg(0, 2);
					}
				}
			}
			
			this.Hide();
		}

        private void FileBrwse_Load(object sender, System.EventArgs e)
        {

        }
	}
}
