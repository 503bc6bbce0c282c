using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using DevExpress.XtraSpellChecker.Forms;
using DevExpress.XtraSpellChecker.Native;
using DevExpress.XtraSpellChecker.Parser;
using DevExpress.XtraSpellChecker.Rules;

namespace DevExpress.XtraSpellChecker {
	public enum SpellCheckMode { OnDemand, AsYouType, AsYouTypeAndDialog }
	/// <summary>The Windows Forms spell checker: the engine's word list plus checking as you type.</summary>
	public class SpellChecker : SpellCheckerBase, IDisposable {
		public SpellChecker() {
			Manager = new CheckAsYouTypeManager(this);
			FormsManager = new FormsManager();
		}
		public CheckAsYouTypeManager Manager { get; private set; }
		public FormsManager FormsManager { get; private set; }
		public SpellCheckMode SpellCheckMode { get; set; }
		public bool IsCheckAsYouTypeMode { get { return SpellCheckMode == SpellCheckMode.AsYouType; } }
		public bool IsCheckAsYouTypeAndDialogMode { get { return SpellCheckMode == SpellCheckMode.AsYouTypeAndDialog; } }
		/// <summary>True while saved options are being put back, when option changes ask for no recheck.</summary>
		public bool IsOptionsRestoring { get; set; }
		/// <summary>True while a background pass runs.</summary>
		public bool ThreadChecking { get { return Manager.Checker != null && Manager.Checker.IsWorking; } }
		public void Dispose() { Manager.Dispose(); }
	}
}
namespace DevExpress.XtraSpellChecker.Forms {
	public class FormsManager {
		public IWin32Window DialogOwner { get; set; }
	}
}
namespace DevExpress.XtraSpellChecker.Native {
	public delegate void GetThreadResultCallBack(object sender, object result);

	/// <summary>The last error found for each word.</summary>
	public class ErrorByWordCache {
		readonly Dictionary<string, SpellCheckErrorBase> errors = new Dictionary<string, SpellCheckErrorBase>(StringComparer.OrdinalIgnoreCase);
		public void Add(SpellCheckErrorBase error) { errors[error.WrongWord] = error; }
		public SpellCheckErrorBase this[string word] {
			get {
				SpellCheckErrorBase error;
				return errors.TryGetValue(word, out error) ? error : null;
			}
		}
	}

	/// <summary>Words the user chose to ignore everywhere.</summary>
	public class OperationsManager {
		readonly HashSet<string> ignored = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
		public void IgnoreAll(string word) { ignored.Add(word); }
		public bool IsException(Position start, Position end, string word) { return ignored.Contains(word); }
	}

	/// <summary>
	/// Checks an editor's text in the background: CheckText hands the new text to the checker;
	/// a change during a pass makes that pass stop and a new one start; Checked is raised with
	/// Errors when a pass over the latest text ends.
	/// </summary>
	public class CheckAsYouTypeManager : IDisposable {
		readonly SpellChecker spellChecker;
		public CheckAsYouTypeManager(SpellChecker spellChecker) {
			this.spellChecker = spellChecker;
			OperationsManager = new OperationsManager();
			ChangeAllList = new Dictionary<string, string>();
		}
		public AsyncChecker Checker { get; private set; }
		public OperationsManager OperationsManager { get; private set; }
		public Dictionary<string, string> ChangeAllList { get; private set; }
		public volatile bool NeedRecheck;
		public bool IsDisposing { get; private set; }
		public event EventHandler Checked;
		public SpellCheckErrorBase GetErrorByWord(string word) { return Checker == null ? null : Checker.GetErrorByWord(word); }
		public List<SpellCheckErrorBase> Errors {
			get {
				ArrayList list = Checker.ErrorList;
				lock(list.SyncRoot) return list.Cast<SpellCheckErrorBase>().ToList();
			}
		}
		public void CheckText(string text) {
			if(IsDisposing) return;
			lock(this) {
				if(Checker == null)
					Checker = new AsyncChecker(OnPassFinished, spellChecker, this);
				Checker.Text = text;
			}
			// DoWork waits for a running pass; from the pool it never blocks the checking thread.
			if(Checker.IsWorking)
				NeedRecheck = true;
			else
				ThreadPool.QueueUserWorkItem(s => Checker.DoWork());
		}
		void OnPassFinished(object sender, object result) {
			if(NeedRecheck) {
				NeedRecheck = false;
				ThreadPool.QueueUserWorkItem(s => Checker.DoWork());
			} else if(Checked != null)
				Checked(this, EventArgs.Empty);
		}
		public void Dispose() {
			IsDisposing = true;
			if(Checker != null) Checker.Dispose();
		}
	}
}
