/*
 * Runs spell checking of a text on a background worker thread and gathers the errors it finds into
 * a list guarded by that list's SyncRoot. The Win* checking states first apply the base test for
 * skipping a word. If that test does not skip it, they also skip it when the check-as-you-type
 * manager's operations manager reports it as an exception, asking under a lock on the manager. On
 * each worker pass AsyncChecker copies Text and the manager's change-all pairs into its
 * AsyncSearchStrategy and runs the check. The strategy's ActiveErrorChanged event fills the error
 * list and a per-word cache. AsyncNotInDictionaryWordError reuses suggestions from an error the
 * strategy already holds for the same word.
 */
namespace DevExpress.XtraSpellChecker.Native {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using DevExpress.XtraSpellChecker.Strategies;
	using DevExpress.XtraSpellChecker.Rules;
	using System.Windows.Forms;
	using DevExpress.XtraEditors;
	using DevExpress.XtraSpellChecker.Localization;
	#region WinCheckingSpellCheckerState
	public class WinCheckingSpellCheckerState : CheckingSpellCheckerState {
		public WinCheckingSpellCheckerState(SearchStrategy strategy) : base(strategy) {
		}
		public virtual SpellChecker SpellChecker { get { return base.SpellChecker as SpellChecker; } }
		protected CheckAsYouTypeManager Manager { get { return this.SpellChecker.Manager; } }
		protected override bool ShouldProcessWordWithoutChecking() {
			bool result = base.ShouldProcessWordWithoutChecking();
			if(result)
				return result;
			// The exception list is consulted only when the spell checker is not in
			// thread-checking mode; otherwise the base result stands. The other Win* states
			// consult it whenever the base test returns false.
			if(!this.SpellChecker.ThreadChecking) {
				// Locking on the manager puts this query in sequence with any other code that
				// locks the same manager object.
				lock(Manager) {
					result = Manager.OperationsManager.IsException(SearchStrategy.WordStartPosition, SearchStrategy.CurrentPosition, SearchStrategy.CheckedWord);
				}
			}
			return result;
		}
	}
	#endregion
	#region WinCheckingAfterMainPartSpellCheckerState
	public class WinCheckingAfterMainPartSpellCheckerState : CheckingAfterMainPartSpellCheckerState {
		public WinCheckingAfterMainPartSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) {
		}
		public virtual SpellChecker SpellChecker { get { return base.SpellChecker as SpellChecker; } }
		protected CheckAsYouTypeManager Manager { get { return this.SpellChecker.Manager; } }
		protected override bool ShouldProcessWordWithoutChecking() {
			bool result = base.ShouldProcessWordWithoutChecking();
			if(result)
				return result;
			lock(Manager) {
				result = Manager.OperationsManager.IsException(SearchStrategy.WordStartPosition, SearchStrategy.CurrentPosition, SearchStrategy.CheckedWord);
			}
			return result;
		}
	}
	#endregion
	#region WinCheckingBeforeMainPartSpellCheckerState
	public class WinCheckingBeforeMainPartSpellCheckerState : CheckingBeforeMainPartSpellCheckerState {
		public WinCheckingBeforeMainPartSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) {
		}
		public virtual SpellChecker SpellChecker { get { return base.SpellChecker as SpellChecker; } }
		protected CheckAsYouTypeManager Manager { get { return this.SpellChecker.Manager; } }
		protected override bool ShouldProcessWordWithoutChecking() {
			bool result = base.ShouldProcessWordWithoutChecking();
			if(result)
				return result;
			lock(Manager) {
				result = Manager.OperationsManager.IsException(SearchStrategy.WordStartPosition, SearchStrategy.CurrentPosition, SearchStrategy.CheckedWord);
			}
			return result;
		}
	}
	#endregion
	#region WinCheckingMainPartSpellCheckerState
	public class WinCheckingMainPartSpellCheckerState : CheckingMainPartSpellCheckerState {
		public WinCheckingMainPartSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) {
		}
		public virtual SpellChecker SpellChecker { get { return base.SpellChecker as SpellChecker; } }
		protected CheckAsYouTypeManager Manager { get { return this.SpellChecker.Manager; } }
		protected override bool ShouldProcessWordWithoutChecking() {
			bool result = base.ShouldProcessWordWithoutChecking();
			if(result)
				return result;
			lock(Manager) {
				result = Manager.OperationsManager.IsException(SearchStrategy.WordStartPosition, SearchStrategy.CurrentPosition, SearchStrategy.CheckedWord);
			}
			return result;
		}
		/// <summary>
		/// Asks the user, in a Yes/No box owned by the forms manager's dialog owner, whether to go
		/// on past the main part. Yes moves to checking the text before the main part; any other
		/// answer returns StrategyState.None.
		/// </summary>
		protected override StrategyState GetDefaultFinishCheckingMainPartResult(FinishCheckingMainPartEventArgs e) {
			IWin32Window owner = this.SpellChecker.FormsManager.DialogOwner;
			string text = SpellCheckerLocalizer.Active.GetLocalizedString(SpellCheckerStringId.MsgBoxCheckNotSelectedText);
			DialogResult dialogRes = XtraMessageBox.Show(owner, text, Application.ProductName,
				MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1);
			if(dialogRes == DialogResult.Yes)
				return StrategyState.CheckingBeforeMainPart;
			return StrategyState.None;
		}
	}
	#endregion
	#region WinCheckingMainPartSilentSpellCheckerState
	public class WinCheckingMainPartSilentSpellCheckerState : CheckingMainPartSilentSpellCheckerState {
		public WinCheckingMainPartSilentSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) {
		}
		public virtual SpellChecker SpellChecker { get { return base.SpellChecker as SpellChecker; } }
		protected CheckAsYouTypeManager Manager { get { return this.SpellChecker.Manager; } }
		protected override bool ShouldProcessWordWithoutChecking() {
			bool result = base.ShouldProcessWordWithoutChecking();
			if(result)
				return result;
			lock(Manager) {
				result = Manager.OperationsManager.IsException(SearchStrategy.WordStartPosition, SearchStrategy.CurrentPosition, SearchStrategy.CheckedWord);
			}
			return result;
		}
	}
	#endregion
	#region AsyncCheckingSpellCheckerState
	public class AsyncCheckingSpellCheckerState : WinCheckingSpellCheckerState {
		public AsyncCheckingSpellCheckerState(AsyncSearchStrategy strategy) : base(strategy) {
		}
		public virtual AsyncSearchStrategy SearchStrategy { get { return base.SearchStrategy as AsyncSearchStrategy; } }
		/// <summary>
		/// A pass is abandoned once a recheck has been requested or the manager is disposing. The
		/// rules controller below sets NeedRecheck when options change in a check-as-you-type mode.
		/// </summary>
		protected virtual bool ShouldStopChecking() {
			return Manager.NeedRecheck || Manager.IsDisposing;
		}
		/// <summary>
		/// Runs before each base operation, so a requested stop takes effect at the next operation
		/// rather than at the end of the pass.
		/// </summary>
		protected override StrategyState DoOperationCore() {
			if(ShouldStopChecking())
				return StrategyState.None;
			return base.DoOperationCore();
		}
	}
	#endregion
	public class AsyncChecker : ThreadHelperBase {
		SpellChecker spellChecker;
		AsyncSearchStrategy searchStrategy;
		CheckAsYouTypeManager manager;
		ArrayList errorList = new ArrayList();
		ErrorByWordCache errorByWordCache = new ErrorByWordCache();
		string text = string.Empty;
		/// <summary>
		/// The base constructor starts the worker thread, which then waits for DoWork. Subscribing
		/// to ActiveErrorChanged here makes every pass's errors land in ErrorList.
		/// </summary>
		public AsyncChecker(GetThreadResultCallBack callBack, SpellChecker spellChecker, CheckAsYouTypeManager manager) : base(callBack, false) {
			this.spellChecker = spellChecker;
			this.manager = manager;
			this.searchStrategy = CreateSearchStrategy();
			this.searchStrategy.ActiveErrorChanged += new ActiveErrorChangedEventHandler(OnActiveErrorChanged);
			ClearErrorList();
		}
		/// <summary>
		/// Base Dispose waits for any running pass to complete before the strategy is disposed and
		/// the references are cleared. Otherwise the worker could still be calling into the
		/// strategy or manager.
		/// </summary>
		public void Dispose() {
			base.Dispose();
			DisposeSearchStrategy();
			this.spellChecker = null;
			this.manager = null;
		}
		protected virtual void DisposeSearchStrategy() {
			if(this.searchStrategy != null) {
				// Removal works with a new delegate instance because delegates with the same
				// target and method compare equal.
				SearchStrategy.ActiveErrorChanged -= new ActiveErrorChangedEventHandler(OnActiveErrorChanged);
				((DevExpress.XtraSpellChecker.Strategies.SearchStrategy)SearchStrategy).Dispose();
				this.searchStrategy = null;
			}
		}
		protected virtual AsyncSearchStrategy SearchStrategy { get { return searchStrategy; } }
		protected virtual CheckAsYouTypeManager Manager { get { return manager; } }
		public ArrayList ErrorList { get { return errorList; } }
		public override void DoWork() {
			base.DoWork();
		}
		protected virtual AsyncSearchStrategy CreateSearchStrategy() {
			return new AsyncSearchStrategy(spellChecker);
		}
		protected virtual string ExtractText() {
			return string.Empty;
		}
		public string Text { get { return text; } set { text = value; } }
		/// <summary>
		/// ErrorList is public and is filled on the worker thread, so clears and adds take the same
		/// SyncRoot lock.
		/// </summary>
		protected virtual void ClearErrorList() {
			lock(ErrorList.SyncRoot) {
				ErrorList.Clear();
			}
		}
		protected virtual ErrorByWordCache ErrorByWordCache { get { return this.errorByWordCache; } }
		/// <summary>
		/// A null error is ignored. Every other error is appended to ErrorList, and only
		/// not-in-dictionary errors are also stored in the per-word cache.
		/// </summary>
		protected void OnActiveErrorChanged(object sender, ActiveErrorChangedEventArgs e) {
			if(e.Error == null)
				return;
			lock(ErrorList.SyncRoot) {
				if(e.Error is NotInDictionaryWordError)
					this.ErrorByWordCache.Add(e.Error);
				ErrorList.Add(e.Error);
			}
		}
		/// <summary>
		/// The order is: set the text, empty the results, copy the change-all pairs, then call
		/// Check. Errors arrive through OnActiveErrorChanged during Check, so the method itself
		/// returns null. The copy is taken under lock(this).
		/// </summary>
		protected override object DoBackgroundWorkCore() {
			SearchStrategy.Text = this.Text;
			ClearErrorList();
			lock(this) {
				IEnumerator enumerator = Manager.ChangeAllList.GetEnumerator();
				enumerator.Reset();
				while(enumerator.MoveNext()) {
					KeyValuePair<string, string> pair = (KeyValuePair<string, string>)enumerator.Current;
					// Removing before adding replaces an existing key with the manager's value.
					// For example, a strategy entry "teh"->"the" becomes "teh"->"then" if the
					// manager now maps "teh" to "then". Keys that exist only in the strategy are
					// kept.
					SearchStrategy.ChangeAllList.Remove(pair.Key);
					SearchStrategy.ChangeAllList.Add(pair.Key, pair.Value);
				}
			}
			SearchStrategy.Check();
			return null;
		}
		/// <summary>
		/// ClearErrorList empties ErrorList but not this cache, so errors cached in earlier passes
		/// stay available for lookup.
		/// </summary>
		public SpellCheckErrorBase GetErrorByWord(string word) {
			return this.ErrorByWordCache[word];
		}
	}
	#region AsyncSpellCheckerRulesController
	public class AsyncSpellCheckerRulesController : SpellCheckerRulesController {
		public AsyncSpellCheckerRulesController (SearchStrategy strategy) : base(strategy) {
		}
		protected override SpellCheckerErrorClassManager CreateErrorClassManager() {
			return new AsyncSpellCheckerErrorClassManager();
		}
		public virtual SpellChecker SpellChecker { get { return base.SpellChecker as SpellChecker; } }
		/// <summary>
		/// The base handler runs under lock(this). After it, in either check-as-you-type mode and
		/// while options are not being restored, a recheck is flagged, which makes
		/// AsyncCheckingSpellCheckerState end the current pass.
		/// </summary>
		protected override void OnSpellCheckerOptionsChanged(object sender, EventArgs e) {
			lock(this) {
				base.OnSpellCheckerOptionsChanged(sender, e);
			}
			if(this.SpellChecker.IsCheckAsYouTypeMode || this.SpellChecker.IsCheckAsYouTypeAndDialogMode) {
				if(!this.SpellChecker.IsOptionsRestoring) {
					this.SpellChecker.Manager.NeedRecheck = true;
				}
			}
		}
	}
	#endregion
	#region AsyncSpellCheckerErrorClassManager
	public class AsyncSpellCheckerErrorClassManager : SpellCheckerErrorClassManager {
		/// <summary>
		/// Every not-in-dictionary error this manager creates is an AsyncNotInDictionaryWordError,
		/// so suggestion reuse applies to them.
		/// </summary>
		public override SpellCheckErrorBase CreateNotInDictionaryWordError(SearchStrategy strategy) {
			return new AsyncNotInDictionaryWordError(strategy);
		}
	}
	#endregion
	#region AsyncNotInDictionaryWordError
	public class AsyncNotInDictionaryWordError : NotInDictionaryWordError {
		public AsyncNotInDictionaryWordError(SearchStrategy strategy) : base(strategy) {
		}
		protected internal AsyncSearchStrategy SearchStrategy { get { return base.SearchStrategy as AsyncSearchStrategy; } }
		/// <summary>
		/// If the strategy holds a NotInDictionaryWordError for the same wrong word and that error
		/// has suggestions, they are copied into a new collection and the found handling runs
		/// without asking the base for suggestions. Otherwise the base path computes them. The new
		/// collection keeps this error from sharing the other error's collection object.
		/// </summary>
		protected override bool NotInDictionaryWordFound() {
			NotInDictionaryWordError error = SearchStrategy.GetErrorByWord(this.WrongWord) as NotInDictionaryWordError;
			if(error == null || error.InnerSuggestions == null)
				return base.NotInDictionaryWordFound();
			SuggestionCollection collection = new SuggestionCollection();
			collection.AddRange(error.InnerSuggestions);
			InnerSuggestions = collection;
			return OnNotInDictionaryWordFound();
		}
	}
	#endregion
}
