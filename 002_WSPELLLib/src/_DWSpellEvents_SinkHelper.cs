/*
 * Receives event calls from the COM spell-checking source and forwards each to the matching .NET
 * delegate when one is set. The event provider creates one helper per registered handler and fills
 * one delegate field plus the Advise cookie, so a given event reaches only the helpers whose field
 * for it is set.
 */
using System.Runtime.InteropServices;

namespace WSPELLLib
{
	/// <summary>
	/// ClassInterfaceType.None exposes only the implemented event interface to COM, and FHidden
	/// hides the type from type library browsers.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class _DWSpellEvents_SinkHelper : _DWSpellEvents
	{
		/// <summary>
		/// Each delegate field stays null unless the provider's matching add_ method set it; every
		/// method below tests for null before calling.
		/// </summary>
		public _DWSpellEvents_MisspelledWordEventHandler m_MisspelledWordDelegate;

		public _DWSpellEvents_WordWithDigitsEventHandler m_WordWithDigitsDelegate;

		public _DWSpellEvents_MixedCaseWordEventHandler m_MixedCaseWordDelegate;

		public _DWSpellEvents_DoubledWordEventHandler m_DoubledWordDelegate;

		public _DWSpellEvents_CapitalizationEventHandler m_CapitalizationDelegate;

		public _DWSpellEvents_ConditionallyChangeWordEventHandler m_ConditionallyChangeWordDelegate;

		public _DWSpellEvents_EndOfTextEventHandler m_EndOfTextDelegate;

		public _DWSpellEvents_UndoChangeEventHandler m_UndoChangeDelegate;

		public _DWSpellEvents_ReplaceWordEventHandler m_ReplaceWordDelegate;

		public _DWSpellEvents_DeleteWordEventHandler m_DeleteWordDelegate;

		/// <summary>
		/// Connection point cookie from Advise, written by the provider and read back for Unadvise;
		/// 0 until advised.
		/// </summary>
		public int m_dwCookie;

		public void MisspelledWord()
		{
			if (m_MisspelledWordDelegate != null)
			{
				m_MisspelledWordDelegate();
			}
		}

		public void WordWithDigits()
		{
			if (m_WordWithDigitsDelegate != null)
			{
				m_WordWithDigitsDelegate();
			}
		}

		public void MixedCaseWord()
		{
			if (m_MixedCaseWordDelegate != null)
			{
				m_MixedCaseWordDelegate();
			}
		}

		public void DoubledWord()
		{
			if (m_DoubledWordDelegate != null)
			{
				m_DoubledWordDelegate();
			}
		}

		public void Capitalization()
		{
			if (m_CapitalizationDelegate != null)
			{
				m_CapitalizationDelegate();
			}
		}

		public void ConditionallyChangeWord()
		{
			if (m_ConditionallyChangeWordDelegate != null)
			{
				m_ConditionallyChangeWordDelegate();
			}
		}

		public void EndOfText()
		{
			if (m_EndOfTextDelegate != null)
			{
				m_EndOfTextDelegate();
			}
		}

		public void UndoChange()
		{
			if (m_UndoChangeDelegate != null)
			{
				m_UndoChangeDelegate();
			}
		}

		public void ReplaceWord()
		{
			if (m_ReplaceWordDelegate != null)
			{
				m_ReplaceWordDelegate();
			}
		}

		/// <summary>
		/// The only event with an argument; the int is handed to the delegate unchanged.
		/// </summary>
		public void DeleteWord(int cchUndoReplaceWord)
		{
			if (m_DeleteWordDelegate != null)
			{
				m_DeleteWordDelegate(cchUndoReplaceWord);
			}
		}

		/// <summary>
		/// Internal, so only this assembly creates helpers; the assignments match the fields'
		/// default values.
		/// </summary>
		internal _DWSpellEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_MisspelledWordDelegate = null;
			m_WordWithDigitsDelegate = null;
			m_MixedCaseWordDelegate = null;
			m_DoubledWordDelegate = null;
			m_CapitalizationDelegate = null;
			m_ConditionallyChangeWordDelegate = null;
			m_EndOfTextDelegate = null;
			m_UndoChangeDelegate = null;
			m_ReplaceWordDelegate = null;
			m_DeleteWordDelegate = null;
		}
	}
}
