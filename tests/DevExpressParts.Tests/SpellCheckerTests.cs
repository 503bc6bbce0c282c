using System;
using System.Linq;
using System.Threading;
using DevExpress.XtraSpellChecker;
using DevExpress.XtraSpellChecker.Native;
using DevExpress.XtraSpellChecker.Rules;
using Xunit;

namespace DevExpressParts.Tests {
	public class SpellCheckerTests {
		static SpellChecker NewChecker() {
			var spellChecker = new SpellChecker();
			foreach(string word in "the cat sat on mat".Split(' '))
				spellChecker.Dictionary.Add(word);
			return spellChecker;
		}
		static AsyncChecker Run(SpellChecker spellChecker, string text) {
			var done = new ManualResetEvent(false);
			var checker = new AsyncChecker((s, r) => done.Set(), spellChecker, spellChecker.Manager) { Text = text };
			checker.DoWork();
			Assert.True(done.WaitOne(10000));
			return checker;
		}

		[Fact]
		public void BackgroundCheckFindsTheMisspeltWord() {
			using(SpellChecker spellChecker = NewChecker()) {
				AsyncChecker checker = Run(spellChecker, "The cat szt on the mat, 42x times.");
				var error = (NotInDictionaryWordError)checker.ErrorList.Cast<SpellCheckErrorBase>().Single(e => e.WrongWord == "szt");
				Assert.Equal(new[] { "sat" }, error.InnerSuggestions);
				Assert.Equal(new[] { "szt", "times" }, checker.ErrorList.Cast<SpellCheckErrorBase>().Select(e => e.WrongWord));
				Assert.Same(error, checker.GetErrorByWord("SZT"));
				checker.Dispose();

				// A pass whose callback throws still ends, so the next check runs.
				int passes = 0;
				var again = new AsyncChecker((s, r) => { if(Interlocked.Increment(ref passes) == 1) throw new InvalidOperationException(); }, spellChecker, spellChecker.Manager) { Text = "szt" };
				again.DoWork();
				Assert.True(SpinWait.SpinUntil(() => passes == 1, 10000));
				Assert.True(System.Threading.Tasks.Task.Run(() => again.DoWork()).Wait(10000));
				Assert.True(SpinWait.SpinUntil(() => passes == 2, 10000));
				again.Dispose();
			}
		}

		[Fact]
		public void ManagerRechecksChangedTextAndReusesSuggestions() {
			using(SpellChecker spellChecker = NewChecker()) {
				var checkedText = new AutoResetEvent(false);
				CheckAsYouTypeManager manager = spellChecker.Manager;
				manager.Checked += (s, e) => checkedText.Set();
				manager.ChangeAllList["xyz"] = "cat";
				manager.CheckText("szt xyz szt");
				Assert.True(checkedText.WaitOne(10000));
				var errors = manager.Errors.Cast<NotInDictionaryWordError>().ToList();
				Assert.Equal(new[] { "cat" }, errors[1].InnerSuggestions);
				Assert.Equal(errors[0].InnerSuggestions, errors[2].InnerSuggestions);
				Assert.NotSame(errors[0].InnerSuggestions, errors[2].InnerSuggestions);
				manager.CheckText("the mat");
				Assert.True(checkedText.WaitOne(10000));
				Assert.Empty(manager.Errors);
			}
		}

		[Fact]
		public void APassStopsWhenARecheckIsPendingOrTheManagerCloses() {
			using(SpellChecker spellChecker = NewChecker()) {
				spellChecker.Manager.NeedRecheck = true;
				Assert.Empty(Run(spellChecker, "szt").ErrorList);
				spellChecker.Manager.NeedRecheck = false;
				spellChecker.Manager.Dispose();
				Assert.Empty(Run(spellChecker, "szt").ErrorList);
			}
		}

		[Theory]
		[InlineData(SpellCheckMode.AsYouType, false, true)]
		[InlineData(SpellCheckMode.AsYouTypeAndDialog, false, true)]
		[InlineData(SpellCheckMode.AsYouType, true, false)]
		[InlineData(SpellCheckMode.OnDemand, false, false)]
		public void ChangedOptionsAskForARecheckWhenCheckingAsYouType(SpellCheckMode mode, bool restoring, bool recheck) {
			using(SpellChecker spellChecker = NewChecker()) {
				spellChecker.SpellCheckMode = mode;
				spellChecker.IsOptionsRestoring = restoring;
				new AsyncSpellCheckerRulesController(new AsyncSearchStrategy(spellChecker));
				spellChecker.IgnoreWordsWithNumbers = false;
				Assert.Equal(recheck, spellChecker.Manager.NeedRecheck);
			}
		}
	}
}
