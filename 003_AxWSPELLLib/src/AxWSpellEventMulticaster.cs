/*
 * Receives the spelling component's COM event callbacks through the _DWSpellEvents interface and
 * forwards each one to the owning AxWSpell by calling its matching Raise method. Callbacks without
 * parameters pass a new EventArgs. DeleteWord instead wraps its offset in a
 * _DWSpellEvents_DeleteWordEvent. Every callback dereferences the parent given at construction.
 */
using System;
using System.Runtime.InteropServices;
using WSPELLLib;

namespace AxWSPELLLib
{
	/// <summary>
	/// ClassInterfaceType.None generates no class interface, so COM reaches this object only
	/// through the interfaces it implements.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxWSpellEventMulticaster : _DWSpellEvents
	{
			/// <summary>
			/// Set once in the constructor; a null parent would make each callback throw a
			/// NullReferenceException.
			/// </summary>
			private AxWSpell parent;

			public AxWSpellEventMulticaster(AxWSpell parent)
			{
				this.parent = parent;
			}

      /// Handles MisspelledWord event
      virtual public void MisspelledWord()
			{

				EventArgs e = new EventArgs();
				// The parent is passed as sender, so handlers see the control rather than this
				// multicaster.
				parent.RaiseOnMisspelledWordEvent(parent, e);

      
			}

      /// Handles WordWithDigits event
      virtual public void WordWithDigits()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnWordWithDigits(parent, e);

      
			}

      /// Handles MixedCaseWord event
      virtual public void MixedCaseWord()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnMixedCaseWord(parent, e);

      
			}

      /// Handles DoubledWord event
      virtual public void DoubledWord()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnDoubledWord(parent, e);

      
			}

      /// Handles Capitalization event
      virtual public void Capitalization()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnCapitalization(parent, e);

      
			}

      /// Handles ConditionallyChangeWord event
      virtual public void ConditionallyChangeWord()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnConditionallyChangeWord(parent, e);

      
			}

      /// Handles EndOfText event
      virtual public void EndOfText()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnEndOfText(parent, e);

      
			}

      /// Handles UndoChange event
      virtual public void UndoChange()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnUndoChange(parent, e);

      
			}

      /// Handles ReplaceWord event
      virtual public void ReplaceWord()
			{

				EventArgs e = new EventArgs();
				parent.RaiseOnReplaceWordEvent(parent, e);

      
			}

      /// Handles DeleteWord event
      virtual public void DeleteWord(int offset)
			{

				// The offset is passed through unchanged.
				_DWSpellEvents_DeleteWordEvent e = new _DWSpellEvents_DeleteWordEvent(offset);
				parent.RaiseOnDeleteWordEvent(parent, e);

      
			}
	}
}
