// Stands for the spelling component (the ActiveX control whose interop types are WSPELLLib, ProgId
// "WSpell.WSpellCtrl.1"), which can't be had here. AxWSPELLLib.AxWSpell gets it by that ProgId with
// Visual Basic's CreateObject, which on this machine returns the class of an assembly next to the
// program that carries the ProgId.
//
// What it does, written from the program's calls (SpellingDialogForm through AxWSpell):
// - Start() checks Text from its beginning and Resume() goes on after the last word reported. Both
//   stop at the first problem word, raising its event synchronously with MisspelledWord and
//   WordOffset set, and raise EndOfText when the end of the text is reached.
// - A word is a run of letters, digits and apostrophes inside it. It passes when one of the word
//   lists named in MainDictionaryFiles or UserDictionaryFiles (comma-separated; a relative name is
//   taken from the program's folder; a file that is missing is skipped) holds it as it is, with
//   only its first letter capitalized, or all in capitals.
// - Events raised: MisspelledWord (a word no list holds), DoubledWord (the same word twice in a row
//   with only white space between), Capitalization (a word that a list holds only with other
//   capitals; ReplacementWord is the listed form), ReplaceWord, DeleteWord, UndoChange, EndOfText.
//   Not raised: WordWithDigits (words holding digits are passed over unchecked), MixedCaseWord (such
//   words are reported as MisspelledWord or Capitalization), ConditionallyChangeWord.
// - Suggest() fills the suggestions with up to ten listed words at an edit distance (letters
//   inserted, removed, changed or swapped) of at most two, nearest first, in the case of the word.
// - ReplaceWord/ReplaceAllWord/DeleteWord change Text and raise their events; ReplaceAllWord also
//   replaces every later occurrence that checking meets. IgnoreWord leaves the word as it is;
//   IgnoreAllWord passes the word from then on. Undo takes back the last replacement or deletion.
// - AddToUserDictionary appends the word as a line to the file and passes the word from then on;
//   its action and other word are not kept.
// - ShowDialog is kept but this component has no dialog of its own. Members that the program never
//   calls throw NotSupportedException.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using WSPELLLib;

namespace WSpellStub
{
	[ProgId("WSpell.WSpellCtrl.1")]
	public class WSpellChecker : WSpell
	{
		private class Change
		{
			public int Offset;
			public string OldText;
			public string NewText;
		}

		private string text = "";
		private bool showDialog;
		private string mainDictionaryFiles = "";
		private string userDictionaryFiles = "";

		// The words of the lists as they are, and by their lower-case form (lower-case entries first).
		private HashSet<string> words = new HashSet<string>(StringComparer.Ordinal);
		private Dictionary<string, string> wordsByLower = new Dictionary<string, string>(StringComparer.Ordinal);

		private HashSet<string> ignoreAll = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
		private Dictionary<string, string> changeAll = new Dictionary<string, string>(StringComparer.Ordinal);
		private Stack<Change> changes = new Stack<Change>();
		private List<string> suggestions = new List<string>();

		private int position;
		private string previousWord;
		private int previousEnd;
		private string wordBefore;
		private int wordBeforeEnd;

		private string misspelledWord = "";
		private int wordOffset;
		private string replacementWord = "";
		private int undoOffset;
		private string undoNewText = "";
		private string undoOldText = "";

		private _DWSpellEvents_MisspelledWordEventHandler misspelledWordHandlers;
		private _DWSpellEvents_WordWithDigitsEventHandler wordWithDigitsHandlers;
		private _DWSpellEvents_MixedCaseWordEventHandler mixedCaseWordHandlers;
		private _DWSpellEvents_DoubledWordEventHandler doubledWordHandlers;
		private _DWSpellEvents_CapitalizationEventHandler capitalizationHandlers;
		private _DWSpellEvents_ConditionallyChangeWordEventHandler conditionallyChangeWordHandlers;
		private _DWSpellEvents_EndOfTextEventHandler endOfTextHandlers;
		private _DWSpellEvents_UndoChangeEventHandler undoChangeHandlers;
		private _DWSpellEvents_ReplaceWordEventHandler replaceWordHandlers;
		private _DWSpellEvents_DeleteWordEventHandler deleteWordHandlers;

		public string Text { get { return text; } set { text = value ?? ""; } }
		public bool ShowDialog { get { return showDialog; } set { showDialog = value; } }
		public string MainDictionaryFiles { get { return mainDictionaryFiles; } set { mainDictionaryFiles = value ?? ""; } }
		public string UserDictionaryFiles { get { return userDictionaryFiles; } set { userDictionaryFiles = value ?? ""; } }
		public short SuggestionCount { get { return (short)suggestions.Count; } }
		public string MisspelledWord { get { return misspelledWord; } }
		public int WordOffset { get { return wordOffset; } }
		public string ReplacementWord { get { return replacementWord; } set { replacementWord = value ?? ""; } }
		public int UndoOffset { get { return undoOffset; } }
		public string UndoNewText { get { return undoNewText; } }
		public string UndoOldText { get { return undoOldText; } }

		/// <summary>
		/// An index past the last suggestion gives an empty string.
		/// </summary>
		public string get_Suggestion(short index)
		{
			return index >= 0 && index < suggestions.Count ? suggestions[index] : "";
		}

		public string get_UserDictionary(short index)
		{
			string[] names = FileNames(userDictionaryFiles);
			return index >= 0 && index < names.Length ? names[index] : "";
		}

		public short Start()
		{
			LoadWordLists();
			position = 0;
			previousWord = null;
			changes.Clear();
			Check();
			return 0;
		}

		public short Resume()
		{
			Check();
			return 0;
		}

		public void IgnoreWord()
		{
		}

		public void IgnoreAllWord()
		{
			ignoreAll.Add(misspelledWord);
		}

		public short ReplaceWord()
		{
			Replace(wordOffset, misspelledWord, replacementWord);
			position = wordOffset + replacementWord.Length;
			previousWord = replacementWord;
			previousEnd = position;
			if (replaceWordHandlers != null) replaceWordHandlers();
			return 0;
		}

		public short ReplaceAllWord()
		{
			changeAll[misspelledWord] = replacementWord;
			return ReplaceWord();
		}

		/// <summary>
		/// Removes the word (not the white space around it); returns its offset, which the event carries.
		/// </summary>
		public int DeleteWord()
		{
			Replace(wordOffset, misspelledWord, "");
			position = wordOffset;
			previousWord = wordBefore;
			previousEnd = wordBeforeEnd;
			if (deleteWordHandlers != null) deleteWordHandlers(wordOffset);
			return wordOffset;
		}

		public void Undo()
		{
			if (changes.Count == 0) return;
			Change change = changes.Pop();
			text = text.Substring(0, change.Offset) + change.OldText + text.Substring(change.Offset + change.NewText.Length);
			undoOffset = change.Offset;
			undoNewText = change.NewText;
			undoOldText = change.OldText;
			position = change.Offset;
			previousWord = null;
			if (undoChangeHandlers != null) undoChangeHandlers();
		}

		public short AddToUserDictionary(string userDict, string word, short action, string otherWord)
		{
			File.AppendAllText(FullName(userDict), word + Environment.NewLine);
			AddWord(word);
			return 0;
		}

		public void Suggest()
		{
			string word = misspelledWord.ToLowerInvariant();
			bool withApostrophe = word.IndexOf('\'') >= 0;
			var found = new List<KeyValuePair<int, string>>();
			foreach (string candidate in wordsByLower.Keys)
			{
				if (Math.Abs(candidate.Length - word.Length) > 2) continue;
				if (!withApostrophe && candidate.IndexOf('\'') >= 0) continue;
				int distance = Distance(word, candidate, 2);
				if (distance <= 2) found.Add(new KeyValuePair<int, string>(distance, candidate));
			}
			// Nearest first; among equals those keeping the first letter, listed in lower case, holding
			// all letters of the word in their order, keeping the last letter.
			suggestions = found
				.OrderBy(f => f.Key)
				.ThenBy(f => f.Value[0] == word[0] ? 0 : 1)
				.ThenBy(f => wordsByLower[f.Value] == f.Value ? 0 : 1)
				.ThenBy(f => HoldsInOrder(f.Value, word) ? 0 : 1)
				.ThenBy(f => f.Value[f.Value.Length - 1] == word[word.Length - 1] ? 0 : 1)
				.ThenBy(f => f.Value, StringComparer.Ordinal)
				.Take(10)
				.Select(f => InCaseOf(misspelledWord, wordsByLower[f.Value]))
				.ToList();
		}

		private void Check()
		{
			while (true)
			{
				int start = position;
				while (start < text.Length && !IsWordChar(text[start])) start++;
				if (start >= text.Length)
				{
					position = text.Length;
					if (endOfTextHandlers != null) endOfTextHandlers();
					return;
				}
				int end = start;
				while (end < text.Length && IsWordChar(text[end])) end++;
				position = end;
				while (start < end && text[start] == '\'') start++;
				while (end > start && text[end - 1] == '\'') end--;
				if (start == end) continue;

				string word = text.Substring(start, end - start);
				bool doubled = previousWord != null && previousEnd < start
					&& string.Equals(previousWord, word, StringComparison.OrdinalIgnoreCase)
					&& text.Substring(previousEnd, start - previousEnd).Trim().Length == 0;
				wordBefore = previousWord;
				wordBeforeEnd = previousEnd;
				previousWord = word;
				previousEnd = end;
				misspelledWord = word;
				wordOffset = start;

				if (doubled)
				{
					replacementWord = "";
					if (doubledWordHandlers != null) doubledWordHandlers();
					return;
				}
				if (word.Any(char.IsDigit) || ignoreAll.Contains(word)) continue;
				string changeTo;
				if (changeAll.TryGetValue(word, out changeTo))
				{
					replacementWord = changeTo;
					ReplaceWord();
					continue;
				}
				if (IsListed(word)) continue;
				if (wordsByLower.TryGetValue(word.ToLowerInvariant(), out changeTo))
				{
					replacementWord = changeTo;
					if (capitalizationHandlers != null) capitalizationHandlers();
					return;
				}
				replacementWord = "";
				if (misspelledWordHandlers != null) misspelledWordHandlers();
				return;
			}
		}

		private bool IsListed(string word)
		{
			if (words.Contains(word)) return true;
			string listed;
			if (!wordsByLower.TryGetValue(word.ToLowerInvariant(), out listed)) return false;
			return word == word.ToUpperInvariant() || word == InCaseOf(word, listed);
		}

		private void Replace(int offset, string oldText, string newText)
		{
			text = text.Substring(0, offset) + newText + text.Substring(offset + oldText.Length);
			changes.Push(new Change { Offset = offset, OldText = oldText, NewText = newText });
		}

		private static bool HoldsInOrder(string candidate, string word)
		{
			int i = 0;
			foreach (char c in candidate)
			{
				if (i < word.Length && c == word[i]) i++;
			}
			return i == word.Length;
		}

		private static bool IsWordChar(char c)
		{
			return char.IsLetterOrDigit(c) || c == '\'';
		}

		/// <summary>
		/// A listed word in the case of the checked word: all capitals, first letter capitalized, or
		/// as listed.
		/// </summary>
		private static string InCaseOf(string word, string listed)
		{
			if (word.Length > 1 && word == word.ToUpperInvariant()) return listed.ToUpperInvariant();
			if (char.IsUpper(word[0])) return char.ToUpperInvariant(listed[0]) + listed.Substring(1);
			return listed;
		}

		/// <summary>
		/// Edit distance with swaps of neighbouring letters; stops at more than max.
		/// </summary>
		private static int Distance(string a, string b, int max)
		{
			int[] before = new int[b.Length + 1], previous = new int[b.Length + 1], current = new int[b.Length + 1];
			for (int j = 0; j <= b.Length; j++) previous[j] = j;
			for (int i = 1; i <= a.Length; i++)
			{
				current[0] = i;
				int rowMin = i;
				for (int j = 1; j <= b.Length; j++)
				{
					int cost = a[i - 1] == b[j - 1] ? 0 : 1;
					int d = Math.Min(Math.Min(previous[j] + 1, current[j - 1] + 1), previous[j - 1] + cost);
					if (i > 1 && j > 1 && a[i - 1] == b[j - 2] && a[i - 2] == b[j - 1]) d = Math.Min(d, before[j - 2] + 1);
					current[j] = d;
					rowMin = Math.Min(rowMin, d);
				}
				if (rowMin > max) return max + 1;
				int[] t = before; before = previous; previous = current; current = t;
			}
			return previous[b.Length];
		}

		private void LoadWordLists()
		{
			words.Clear();
			wordsByLower.Clear();
			foreach (string name in FileNames(mainDictionaryFiles).Concat(FileNames(userDictionaryFiles)))
			{
				string path = FullName(name);
				if (!File.Exists(path)) continue;
				foreach (string line in File.ReadLines(path))
				{
					string word = line.Trim();
					if (word.Length > 0) AddWord(word);
				}
			}
		}

		private void AddWord(string word)
		{
			words.Add(word);
			string lower = word.ToLowerInvariant();
			if (!wordsByLower.ContainsKey(lower) || word == lower) wordsByLower[lower] = word;
		}

		private static string[] FileNames(string list)
		{
			return list.Split(',').Select(n => n.Trim()).Where(n => n.Length > 0).ToArray();
		}

		private static string FullName(string name)
		{
			return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name);
		}

		event _DWSpellEvents_MisspelledWordEventHandler _DWSpellEvents_Event.MisspelledWord { add { misspelledWordHandlers += value; } remove { misspelledWordHandlers -= value; } }
		event _DWSpellEvents_WordWithDigitsEventHandler _DWSpellEvents_Event.WordWithDigits { add { wordWithDigitsHandlers += value; } remove { wordWithDigitsHandlers -= value; } }
		event _DWSpellEvents_MixedCaseWordEventHandler _DWSpellEvents_Event.MixedCaseWord { add { mixedCaseWordHandlers += value; } remove { mixedCaseWordHandlers -= value; } }
		event _DWSpellEvents_DoubledWordEventHandler _DWSpellEvents_Event.DoubledWord { add { doubledWordHandlers += value; } remove { doubledWordHandlers -= value; } }
		event _DWSpellEvents_CapitalizationEventHandler _DWSpellEvents_Event.Capitalization { add { capitalizationHandlers += value; } remove { capitalizationHandlers -= value; } }
		event _DWSpellEvents_ConditionallyChangeWordEventHandler _DWSpellEvents_Event.ConditionallyChangeWord { add { conditionallyChangeWordHandlers += value; } remove { conditionallyChangeWordHandlers -= value; } }
		event _DWSpellEvents_EndOfTextEventHandler _DWSpellEvents_Event.EndOfText { add { endOfTextHandlers += value; } remove { endOfTextHandlers -= value; } }
		event _DWSpellEvents_UndoChangeEventHandler _DWSpellEvents_Event.UndoChange { add { undoChangeHandlers += value; } remove { undoChangeHandlers -= value; } }
		event _DWSpellEvents_ReplaceWordEventHandler _DWSpellEvents_Event.ReplaceWord { add { replaceWordHandlers += value; } remove { replaceWordHandlers -= value; } }
		event _DWSpellEvents_DeleteWordEventHandler _DWSpellEvents_Event.DeleteWord { add { deleteWordHandlers += value; } remove { deleteWordHandlers -= value; } }

		// Members of the component that the program does not call.
		public string get_MainDictionary(short index) { throw new NotSupportedException(); }
		public void AddMainDictionary(string fileName) { throw new NotSupportedException(); }
		public void AddUserDictionary(string fileName) { throw new NotSupportedException(); }
		public void ClearTempDictionary() { throw new NotSupportedException(); }
		public void Close() { throw new NotSupportedException(); }
		public short CreateUserDictionary(string fileName, short language) { throw new NotSupportedException(); }
		public void DeleteFromUserDictionary(string userDictFile, string word) { throw new NotSupportedException(); }
		public bool NextWord() { throw new NotSupportedException(); }
		public void RemoveMainDictionary(string mainDictFile) { throw new NotSupportedException(); }
		public void RemoveUserDictionary(string userDictFile) { throw new NotSupportedException(); }
		public bool TestWord(string word) { throw new NotSupportedException(); }
		public void ShowUserDictionaryDialog() { throw new NotSupportedException(); }
		public void ShowOptionsDialog() { throw new NotSupportedException(); }
		public string get_UserDictionaryWord(string userDict, int index) { throw new NotSupportedException(); }
		public int get_UserDictionaryWordCount(string userDict) { throw new NotSupportedException(); }
		public short get_UserDictionaryWordAction(string userDict, string word) { throw new NotSupportedException(); }
		public string get_UserDictionaryOtherWord(string userDict, string word) { throw new NotSupportedException(); }
		public int CheckBackgroundNotify(int ctrlHWnd, bool changeColor, bool bold, bool italics, bool underline, int textColor) { throw new NotSupportedException(); }
		public int CheckBackgroundRecheck(int ctrlHWnd, bool changeColor, bool bold, bool italics, bool underline, int textColor) { throw new NotSupportedException(); }
		public int CheckBackgroundMenu(int ctrlHWnd, int x, int y, int options, bool changeColor, bool bold, bool italics, bool underline, int textColor) { throw new NotSupportedException(); }
		public void AboutBox() { throw new NotSupportedException(); }
	}
}
