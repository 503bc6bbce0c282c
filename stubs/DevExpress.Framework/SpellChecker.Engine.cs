// Stands in for the DevExpress spell-checking engine (the core library under
// DevExpress.XtraSpellChecker: checker base, search strategy and its states, word rules, errors,
// text parser, localizer) that the Windows Forms spell checker builds on. The engine checks each
// word of a text against a word list and reports the words the list lacks.
using System;
using System.Collections.Generic;
using System.Linq;
namespace DevExpress.XtraSpellChecker {
	public enum SpellCheckOperation { NextWord }
	public class SuggestionCollection : List<string> { }
	public class SpellCheckerBase {
		readonly HashSet<string> words = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
		bool ignoreWordsWithNumbers = true;
		/// <summary>The word list; the match ignores case.</summary>
		public ICollection<string> Dictionary { get { return words; } }
		public event EventHandler OptionsChanged;
		public bool IgnoreWordsWithNumbers {
			get { return ignoreWordsWithNumbers; }
			set {
				ignoreWordsWithNumbers = value;
				if(OptionsChanged != null) OptionsChanged(this, EventArgs.Empty);
			}
		}
		public bool IsCorrect(string word) { return words.Contains(word); }
		/// <summary>The change-all replacement if there is one, else the listed words one edit away.</summary>
		public SuggestionCollection GetSuggestions(string word, IDictionary<string, string> changeAll) {
			SuggestionCollection result = new SuggestionCollection();
			string replacement;
			if(changeAll.TryGetValue(word, out replacement))
				result.Add(replacement);
			else
				result.AddRange(words.Where(w => IsOneEditAway(word.ToLowerInvariant(), w.ToLowerInvariant())).OrderBy(w => w));
			return result;
		}
		static bool IsOneEditAway(string a, string b) {
			if(Math.Abs(a.Length - b.Length) > 1 || a == b) return false;
			int i = 0;
			while(i < a.Length && i < b.Length && a[i] == b[i]) i++;
			if(a.Length == b.Length)
				return a.Substring(i + 1) == b.Substring(i + 1) || (i + 1 < a.Length && a[i] == b[i + 1] && a[i + 1] == b[i] && a.Substring(i + 2) == b.Substring(i + 2));
			return a.Length > b.Length ? a.Substring(i + 1) == b.Substring(i) : a.Substring(i) == b.Substring(i + 1);
		}
	}
}
namespace DevExpress.XtraSpellChecker.Parser {
	public sealed class Position {
		public static readonly Position Null = new Position(-1);
		public Position(int value) { Value = value; }
		public int Value { get; private set; }
	}
	/// <summary>Finds words: runs of letters and digits, with apostrophes inside them.</summary>
	public class SimpleTextController {
		static bool IsWordChar(string text, int i) {
			char c = text[i];
			return char.IsLetterOrDigit(c) || (c == '\'' && i > 0 && i + 1 < text.Length && char.IsLetter(text[i - 1]) && char.IsLetter(text[i + 1]));
		}
		public bool FindWord(string text, int from, out int start, out int end) {
			start = from;
			while(start < text.Length && !IsWordChar(text, start)) start++;
			end = start;
			while(end < text.Length && IsWordChar(text, end)) end++;
			return end > start;
		}
	}
}
namespace DevExpress.XtraSpellChecker.Rules {
	using DevExpress.XtraSpellChecker.Strategies;
	public abstract class SpellCheckErrorBase {
		protected SpellCheckErrorBase(SearchStrategy strategy) {
			SearchStrategy = strategy;
			WrongWord = strategy.CheckedWord;
			StartPosition = strategy.WordStartPosition;
		}
		public SearchStrategy SearchStrategy { get; private set; }
		public string WrongWord { get; private set; }
		public Parser.Position StartPosition { get; private set; }
		internal abstract bool Check();
	}
	public class NotInDictionaryWordError : SpellCheckErrorBase {
		public NotInDictionaryWordError(SearchStrategy strategy) : base(strategy) { }
		public SuggestionCollection InnerSuggestions { get; protected set; }
		internal override bool Check() { return NotInDictionaryWordFound(); }
		protected virtual bool NotInDictionaryWordFound() {
			InnerSuggestions = SearchStrategy.SpellChecker.GetSuggestions(WrongWord, SearchStrategy.ChangeAllList);
			return OnNotInDictionaryWordFound();
		}
		/// <summary>Ends the search for this word; the error stands.</summary>
		protected bool OnNotInDictionaryWordFound() { return true; }
	}
	public class SpellCheckerErrorClassManager {
		public virtual SpellCheckErrorBase CreateNotInDictionaryWordError(SearchStrategy strategy) { return new NotInDictionaryWordError(strategy); }
	}
	/// <summary>Checks the strategy's current word against the checker's word list.</summary>
	public class SpellCheckerRulesController : IDisposable {
		readonly SpellCheckerErrorClassManager errorClassManager;
		public SpellCheckerRulesController(SearchStrategy strategy) {
			SearchStrategy = strategy;
			errorClassManager = CreateErrorClassManager();
			SpellChecker.OptionsChanged += OnSpellCheckerOptionsChanged;
		}
		public SearchStrategy SearchStrategy { get; private set; }
		public SpellCheckerBase SpellChecker { get { return SearchStrategy.SpellChecker; } }
		protected virtual SpellCheckerErrorClassManager CreateErrorClassManager() { return new SpellCheckerErrorClassManager(); }
		/// <summary>Options are read at each word, so nothing is held here to refresh.</summary>
		protected virtual void OnSpellCheckerOptionsChanged(object sender, EventArgs e) { }
		public SpellCheckErrorBase CheckWord() {
			if(SpellChecker.IsCorrect(SearchStrategy.CheckedWord)) return null;
			SpellCheckErrorBase error = errorClassManager.CreateNotInDictionaryWordError(SearchStrategy);
			return error.Check() ? error : null;
		}
		public void Dispose() { SpellChecker.OptionsChanged -= OnSpellCheckerOptionsChanged; }
	}
}
namespace DevExpress.XtraSpellChecker.Strategies {
	using DevExpress.XtraSpellChecker.Parser;
	using DevExpress.XtraSpellChecker.Rules;
	public enum StrategyState { None, CheckingDetails, CheckingBeforeMainPart }
	public class ActiveErrorChangedEventArgs : EventArgs {
		public ActiveErrorChangedEventArgs(Position wordStart, Position current, SpellCheckErrorBase error) { WordStartPosition = wordStart; CurrentPosition = current; Error = error; }
		public Position WordStartPosition { get; private set; }
		public Position CurrentPosition { get; private set; }
		public SpellCheckErrorBase Error { get; private set; }
	}
	public delegate void ActiveErrorChangedEventHandler(object sender, ActiveErrorChangedEventArgs e);
	public class FinishCheckingMainPartEventArgs : EventArgs { }

	/// <summary>
	/// Walks the text word by word through its states. A found error becomes ActiveError and is
	/// handed to the client; by default checking stops there until the client goes on.
	/// </summary>
	public abstract class SearchStrategy : IDisposable {
		readonly SimpleTextController controller;
		SpellCheckerRulesController rulesController;
		SpellCheckErrorBase activeError;
		protected SearchStrategy(SpellCheckerBase spellChecker, SimpleTextController controller) {
			SpellChecker = spellChecker;
			this.controller = controller;
			Text = string.Empty;
			ChangeAllList = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
			StateCache = new Dictionary<StrategyState, SpellCheckerStateBase>();
			CurrentPosition = WordStartPosition = Position.Null;
		}
		public SpellCheckerBase SpellChecker { get; private set; }
		public string Text { get; set; }
		public Position WordStartPosition { get; protected set; }
		public Position CurrentPosition { get; protected set; }
		public string CheckedWord { get; private set; }
		public StrategyState State { get; private set; }
		public Dictionary<string, string> ChangeAllList { get; private set; }
		protected Dictionary<StrategyState, SpellCheckerStateBase> StateCache { get; private set; }
		public SpellCheckerRulesController RulesController { get { return rulesController ?? (rulesController = CreateRulesController()); } }
		public SpellCheckErrorBase ActiveError {
			get { return activeError; }
			protected internal set {
				SpellCheckErrorBase old = activeError;
				activeError = value;
				if(old != value) OnActiveErrorChanged(old);
			}
		}
		public void Check() {
			Reset();
			State = StrategyState.CheckingDetails;
			while(State != StrategyState.None) {
				SpellCheckerStateBase state;
				if(!StateCache.TryGetValue(State, out state))
					StateCache[State] = state = CreateSpellCheckerState(State);
				State = state == null ? StrategyState.None : state.DoOperation();
			}
		}
		protected void SetState(StrategyState state) { State = state; }
		internal bool MoveToNextWord() {
			int start, end;
			if(!controller.FindWord(Text, Math.Max(0, CurrentPosition.Value), out start, out end))
				return false;
			WordStartPosition = new Position(start);
			CurrentPosition = new Position(end);
			CheckedWord = Text.Substring(start, end - start);
			return true;
		}
		internal void HandleError() { OnClientHandlingError(); }
		protected virtual SpellCheckerStateBase CreateSpellCheckerState(StrategyState state) {
			return state == StrategyState.CheckingDetails ? new CheckingSpellCheckerState(this) : null;
		}
		protected virtual SpellCheckerRulesController CreateRulesController() { return new SpellCheckerRulesController(this); }
		protected virtual void OnClientHandlingError() { SetState(StrategyState.None); }
		protected virtual void OnActiveErrorChanged(SpellCheckErrorBase oldError) { }
		public virtual void DoSpellCheckOperation(SpellCheckOperation operation, string suggestion) {
			UpdateActiveError(operation, suggestion);
			AfterSpellCheckOperationComplete(operation);
		}
		/// <summary>NextWord leaves the word as it is: the error is passed over.</summary>
		protected void UpdateActiveError(SpellCheckOperation operation, string suggestion) { ActiveError = null; }
		protected void AfterSpellCheckOperationComplete(SpellCheckOperation operation) { SetState(StrategyState.CheckingDetails); }
		protected virtual void Reset() {
			CurrentPosition = WordStartPosition = Position.Null;
			ActiveError = null;
			StateCache.Clear();
		}
		public void Dispose() {
			if(rulesController != null) rulesController.Dispose();
		}
	}
	public class SimpleTextSearchStrategy : SearchStrategy {
		public SimpleTextSearchStrategy(SpellCheckerBase spellChecker, SimpleTextController controller) : base(spellChecker, controller) { }
	}
	/// <summary>A strategy over part of a text (a selection) before the rest.</summary>
	public abstract class PartTextSearchStrategy : SearchStrategy {
		protected PartTextSearchStrategy(SpellCheckerBase spellChecker, SimpleTextController controller) : base(spellChecker, controller) { }
	}

	public abstract class SpellCheckerStateBase {
		protected SpellCheckerStateBase(SearchStrategy strategy) { SearchStrategy = strategy; }
		public SearchStrategy SearchStrategy { get; private set; }
		public SpellCheckerBase SpellChecker { get { return SearchStrategy.SpellChecker; } }
		public StrategyState DoOperation() { return DoOperationCore(); }
		protected abstract StrategyState DoOperationCore();
	}
	/// <summary>Checks one word per operation; the state ends at the end of the text.</summary>
	public class CheckingSpellCheckerState : SpellCheckerStateBase {
		public CheckingSpellCheckerState(SearchStrategy strategy) : base(strategy) { }
		/// <summary>A word with a digit in it is passed unchecked while IgnoreWordsWithNumbers is on.</summary>
		protected virtual bool ShouldProcessWordWithoutChecking() {
			return SpellChecker.IgnoreWordsWithNumbers && SearchStrategy.CheckedWord.Any(char.IsDigit);
		}
		protected override StrategyState DoOperationCore() {
			if(!SearchStrategy.MoveToNextWord())
				return StrategyState.None;
			if(ShouldProcessWordWithoutChecking())
				return StrategyState.CheckingDetails;
			SpellCheckErrorBase error = SearchStrategy.RulesController.CheckWord();
			if(error == null)
				return StrategyState.CheckingDetails;
			SearchStrategy.ActiveError = error;
			SearchStrategy.HandleError();
			return SearchStrategy.State;
		}
	}
	public class CheckingMainPartSpellCheckerState : CheckingSpellCheckerState {
		public CheckingMainPartSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) { }
		/// <summary>What follows the selection's check when no one is asked: nothing.</summary>
		protected virtual StrategyState GetDefaultFinishCheckingMainPartResult(FinishCheckingMainPartEventArgs e) { return StrategyState.None; }
	}
	public class CheckingMainPartSilentSpellCheckerState : CheckingSpellCheckerState {
		public CheckingMainPartSilentSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) { }
	}
	public class CheckingBeforeMainPartSpellCheckerState : CheckingSpellCheckerState {
		public CheckingBeforeMainPartSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) { }
	}
	public class CheckingAfterMainPartSpellCheckerState : CheckingSpellCheckerState {
		public CheckingAfterMainPartSpellCheckerState(PartTextSearchStrategy strategy) : base(strategy) { }
	}
}
namespace DevExpress.XtraSpellChecker.Localization {
	public enum SpellCheckerStringId { MsgBoxCheckNotSelectedText }
	public class SpellCheckerLocalizer {
		public static SpellCheckerLocalizer Active { get; set; } = new SpellCheckerLocalizer();
		public virtual string GetLocalizedString(SpellCheckerStringId id) {
			return "The selected text has been checked. Do you want to check the rest of the text?";
		}
	}
}
