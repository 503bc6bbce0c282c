/*
 * Adapts spell-check searching to check-as-you-type mode: it swaps in an asynchronous checking
 * state and rules controller, and looks up errors for a word through the checker's manager.
 * Changes to the active error are forwarded to subscribers as an event carrying the word start,
 * current position and error. An operation updates the active error and then runs its completion
 * step, and Reset clears positions, the error and cached state.
 */
using DevExpress.XtraSpellChecker.Parser;
using DevExpress.XtraSpellChecker.Forms;
using DevExpress.XtraSpellChecker;
using DevExpress.XtraSpellChecker.Strategies;
using DevExpress.XtraSpellChecker.Rules;
namespace DevExpress.XtraSpellChecker.Native {
	public class AsyncSearchStrategy : SimpleTextSearchStrategy {
		ActiveErrorChangedEventHandler activeErrorChanged;
		public AsyncSearchStrategy(SpellChecker spellChecker)
			: base(spellChecker, new SimpleTextController()) {
		}
		/// <summary>
		/// Only the CheckingDetails state gets the asynchronous variant; every other state comes
		/// from the base strategy.
		/// </summary>
		protected override SpellCheckerStateBase CreateSpellCheckerState(StrategyState fState) {
			if (fState == StrategyState.CheckingDetails)
				return new AsyncCheckingSpellCheckerState(this);
			return base.CreateSpellCheckerState(fState);
		}
		public virtual SpellChecker SpellChecker { get { return base.SpellChecker as SpellChecker; } }
		protected virtual CheckAsYouTypeManager Manager { get { return SpellChecker.Manager; } }
		public event ActiveErrorChangedEventHandler ActiveErrorChanged {
			add { activeErrorChanged += value; }
			remove { activeErrorChanged -= value; }
		}
		/// <summary>
		/// Once the client has handled an error, checking moves on to the next word with no
		/// suggestion and returns to CheckingDetails.
		/// </summary>
		protected override void OnClientHandlingError() {
			base.OnClientHandlingError();
			DoSpellCheckOperation(SpellCheckOperation.NextWord, string.Empty);
			SetState(StrategyState.CheckingDetails);
		}
		protected override void OnActiveErrorChanged(DevExpress.XtraSpellChecker.Rules.SpellCheckErrorBase oldError) {
			base.OnActiveErrorChanged(oldError);
			RaiseActiveErrorChanged();
		}
		protected virtual void RaiseActiveErrorChanged() {
			if(activeErrorChanged != null)
				activeErrorChanged(this, new ActiveErrorChangedEventArgs(WordStartPosition, CurrentPosition, ActiveError));
		}
		protected override SpellCheckerRulesController CreateRulesController() {
			return new AsyncSpellCheckerRulesController(this);
		}
		protected internal virtual SpellCheckErrorBase GetErrorByWord(string word) {
			return Manager.GetErrorByWord(word);
		}
		public override void DoSpellCheckOperation(DevExpress.XtraSpellChecker.SpellCheckOperation operation, string suggestion) {
			UpdateActiveError(operation, suggestion);
			AfterSpellCheckOperationComplete(operation);
		}
		/// <summary>
		/// Both positions become Position.Null and the state cache is emptied, so no earlier word
		/// or error carries over.
		/// </summary>
		protected override void Reset() {
			CurrentPosition = Position.Null;
			WordStartPosition = Position.Null;
			ActiveError = null;
			StateCache.Clear();
		}
	}
}
