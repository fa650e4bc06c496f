/*
 * Wraps a spelling component, created late-bound by its ProgId, as a Windows Forms control. The
 * constructor creates the component and attaches each of its ten events to a handler of the same
 * name on an AxWSpellEventMulticaster built with this control. The RaiseOn methods re-raise events
 * on this control with the sender and arguments they receive. Properties and methods pass straight
 * to the component's _DWSpell interface, so they report and fail as the component does.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using WSPELLLib;

namespace AxWSPELLLib
{
	/// <summary>
	/// Wrapper control of the spelling component. No ActiveX control can be hosted here, so this is a
	/// plain control: it gets the component by its ProgId with Visual Basic's late creation, forwards
	/// the component's properties and methods, and raises the component's events as its own through
	/// an AxWSpellEventMulticaster.
	/// </summary>
	public class AxWSpell : Control, ISupportInitialize
	{
		/// <summary>
		/// ProgId of the spelling component.
		/// </summary>
		private const string ComponentProgId = "WSpell.WSpellCtrl.1";

		/// <summary>
		/// Set only in the constructor; every forwarding member below uses it with no null check.
		/// </summary>
		private _DWSpell ocx;

		/// <summary>
		/// The field keeps the multicaster reachable for as long as the control is.
		/// </summary>
		private AxWSpellEventMulticaster eventMulticaster;

		/// <summary>
		/// Some events end in Event because the class already has a member of the bare name: the
		/// MisspelledWord property and the ReplaceWord and DeleteWord methods.
		/// </summary>
		public event EventHandler MisspelledWordEvent;

		public event EventHandler WordWithDigits;

		public event EventHandler MixedCaseWord;

		public event EventHandler DoubledWord;

		public event EventHandler Capitalization;

		public event EventHandler ConditionallyChangeWord;

		public event EventHandler EndOfText;

		public event EventHandler UndoChange;

		public event EventHandler ReplaceWordEvent;

		/// <summary>
		/// Unlike the others, it keeps the component's delegate type, so handlers receive the
		/// _DWSpellEvents_DeleteWordEvent data.
		/// </summary>
		public event _DWSpellEvents_DeleteWordEventHandler DeleteWordEvent;

		public AxWSpell()
		{
			// An empty server name creates the object locally; if no class answers to the ProgId,
			// CreateObject throws, and the cast throws if the object lacks _DWSpell.
			ocx = (_DWSpell)Interaction.CreateObject(ComponentProgId, "");
			eventMulticaster = new AxWSpellEventMulticaster(this);
			// The same object, cast to its event interface; this cast throws if the component does
			// not expose it.
			_DWSpellEvents_Event events = (_DWSpellEvents_Event)ocx;
			events.MisspelledWord += eventMulticaster.MisspelledWord;
			events.WordWithDigits += eventMulticaster.WordWithDigits;
			events.MixedCaseWord += eventMulticaster.MixedCaseWord;
			events.DoubledWord += eventMulticaster.DoubledWord;
			events.Capitalization += eventMulticaster.Capitalization;
			events.ConditionallyChangeWord += eventMulticaster.ConditionallyChangeWord;
			events.EndOfText += eventMulticaster.EndOfText;
			events.UndoChange += eventMulticaster.UndoChange;
			events.ReplaceWord += eventMulticaster.ReplaceWord;
			events.DeleteWord += eventMulticaster.DeleteWord;
		}

		/// <summary>
		/// The component is made by the constructor, so there is nothing to wait for.
		/// </summary>
		public void BeginInit()
		{
		}

		/// <summary>
		/// Nothing to finish either, because the constructor has already created and wired the
		/// component.
		/// </summary>
		public void EndInit()
		{
		}

		/// <summary>
		/// The component's text to check, not the control's caption.
		/// </summary>
		public override string Text
		{
			// Read from and written to the component on each access; the base Control's text
			// storage is never used.
			get { return ocx.Text; }
			set { ocx.Text = value; }
		}

		public bool ShowDialog
		{
			get { return ocx.ShowDialog; }
			set { ocx.ShowDialog = value; }
		}

		public string MainDictionaryFiles
		{
			get { return ocx.MainDictionaryFiles; }
			set { ocx.MainDictionaryFiles = value; }
		}

		public string UserDictionaryFiles
		{
			get { return ocx.UserDictionaryFiles; }
			set { ocx.UserDictionaryFiles = value; }
		}

		/// <summary>
		/// Read-only, like the other properties without a setter below; only the component sets
		/// these values.
		/// </summary>
		public short SuggestionCount
		{
			get { return ocx.SuggestionCount; }
		}

		public string MisspelledWord
		{
			get { return ocx.MisspelledWord; }
		}

		public int WordOffset
		{
			get { return ocx.WordOffset; }
		}

		public string ReplacementWord
		{
			get { return ocx.ReplacementWord; }
			set { ocx.ReplacementWord = value; }
		}

		public int UndoOffset
		{
			get { return ocx.UndoOffset; }
		}

		public string UndoNewText
		{
			get { return ocx.UndoNewText; }
		}

		public string UndoOldText
		{
			get { return ocx.UndoOldText; }
		}

		/// <summary>
		/// The component's indexed properties are reached through their get_ accessors, so here
		/// they are methods taking a short index.
		/// </summary>
		public string Suggestion(short index)
		{
			return ocx.get_Suggestion(index);
		}

		public string UserDictionary(short index)
		{
			return ocx.get_UserDictionary(index);
		}

		/// <summary>
		/// Returns the component's short result unchanged, with no check here.
		/// </summary>
		public short Start()
		{
			return ocx.Start();
		}

		public short Resume()
		{
			return ocx.Resume();
		}

		public void Suggest()
		{
			ocx.Suggest();
		}

		public void IgnoreWord()
		{
			ocx.IgnoreWord();
		}

		public void IgnoreAllWord()
		{
			ocx.IgnoreAllWord();
		}

		public short ReplaceWord()
		{
			return ocx.ReplaceWord();
		}

		public short ReplaceAllWord()
		{
			return ocx.ReplaceAllWord();
		}

		public int DeleteWord()
		{
			return ocx.DeleteWord();
		}

		/// <summary>
		/// All four arguments pass through unchanged; their meaning is left to the component.
		/// </summary>
		public short AddToUserDictionary(string userDict, string word, short action, string otherWord)
		{
			return ocx.AddToUserDictionary(userDict, word, action, otherWord);
		}

		/// <summary>
		/// Passes on the sender and arguments it was given rather than this control, and raises
		/// nothing when there are no subscribers.
		/// </summary>
		internal void RaiseOnMisspelledWordEvent(object sender, EventArgs e)
		{
			if (MisspelledWordEvent != null) MisspelledWordEvent(sender, e);
		}

		internal void RaiseOnWordWithDigits(object sender, EventArgs e)
		{
			if (WordWithDigits != null) WordWithDigits(sender, e);
		}

		internal void RaiseOnMixedCaseWord(object sender, EventArgs e)
		{
			if (MixedCaseWord != null) MixedCaseWord(sender, e);
		}

		internal void RaiseOnDoubledWord(object sender, EventArgs e)
		{
			if (DoubledWord != null) DoubledWord(sender, e);
		}

		internal void RaiseOnCapitalization(object sender, EventArgs e)
		{
			if (Capitalization != null) Capitalization(sender, e);
		}

		internal void RaiseOnConditionallyChangeWord(object sender, EventArgs e)
		{
			if (ConditionallyChangeWord != null) ConditionallyChangeWord(sender, e);
		}

		internal void RaiseOnEndOfText(object sender, EventArgs e)
		{
			if (EndOfText != null) EndOfText(sender, e);
		}

		internal void RaiseOnUndoChange(object sender, EventArgs e)
		{
			if (UndoChange != null) UndoChange(sender, e);
		}

		internal void RaiseOnReplaceWordEvent(object sender, EventArgs e)
		{
			if (ReplaceWordEvent != null) ReplaceWordEvent(sender, e);
		}

		/// <summary>
		/// Same pattern as the other RaiseOn methods, with the delete event's own argument type.
		/// </summary>
		internal void RaiseOnDeleteWordEvent(object sender, _DWSpellEvents_DeleteWordEvent e)
		{
			if (DeleteWordEvent != null) DeleteWordEvent(sender, e);
		}
	}
}
