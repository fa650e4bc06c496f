/*
 * Joins each event of _DWSpellEvents_Event to the add_ or remove_ method of the same name, and
 * tears down the event connection. UnadviseAll holds a lock on the instance while it unadvises
 * every sink helper by its cookie. It then releases the connection point and sets both fields to
 * null, so any later call returns at once.
 */
using System;
using System.Runtime.InteropServices;

namespace WSPELLLib
{
	/// <summary>
	/// The events of _DWSpellEvents_Event, each joined to the add_ and remove_ method of the same
	/// name, and the cleanup that the garbage collector and Dispose run.
	/// </summary>
	internal sealed partial class _DWSpellEvents_EventProvider
	{
		/// <summary>
		/// Explicit implementation, so the event is reached only through a _DWSpellEvents_Event
		/// reference; the nine events below follow the same pattern.
		/// </summary>
		event _DWSpellEvents_MisspelledWordEventHandler _DWSpellEvents_Event.MisspelledWord
		{
			add { add_MisspelledWord(value); }
			remove { remove_MisspelledWord(value); }
		}

		event _DWSpellEvents_WordWithDigitsEventHandler _DWSpellEvents_Event.WordWithDigits
		{
			add { add_WordWithDigits(value); }
			remove { remove_WordWithDigits(value); }
		}

		event _DWSpellEvents_MixedCaseWordEventHandler _DWSpellEvents_Event.MixedCaseWord
		{
			add { add_MixedCaseWord(value); }
			remove { remove_MixedCaseWord(value); }
		}

		event _DWSpellEvents_DoubledWordEventHandler _DWSpellEvents_Event.DoubledWord
		{
			add { add_DoubledWord(value); }
			remove { remove_DoubledWord(value); }
		}

		event _DWSpellEvents_CapitalizationEventHandler _DWSpellEvents_Event.Capitalization
		{
			add { add_Capitalization(value); }
			remove { remove_Capitalization(value); }
		}

		event _DWSpellEvents_ConditionallyChangeWordEventHandler _DWSpellEvents_Event.ConditionallyChangeWord
		{
			add { add_ConditionallyChangeWord(value); }
			remove { remove_ConditionallyChangeWord(value); }
		}

		event _DWSpellEvents_EndOfTextEventHandler _DWSpellEvents_Event.EndOfText
		{
			add { add_EndOfText(value); }
			remove { remove_EndOfText(value); }
		}

		event _DWSpellEvents_UndoChangeEventHandler _DWSpellEvents_Event.UndoChange
		{
			add { add_UndoChange(value); }
			remove { remove_UndoChange(value); }
		}

		event _DWSpellEvents_ReplaceWordEventHandler _DWSpellEvents_Event.ReplaceWord
		{
			add { add_ReplaceWord(value); }
			remove { remove_ReplaceWord(value); }
		}

		event _DWSpellEvents_DeleteWordEventHandler _DWSpellEvents_Event.DeleteWord
		{
			add { add_DeleteWord(value); }
			remove { remove_DeleteWord(value); }
		}

		/// <summary>
		/// Unadvises every sink still attached and releases the connection point.
		/// </summary>
		private void UnadviseAll()
		{
			// Locking on the instance makes the unadvise loop and the nulling of both fields one
			// step for any other code that also locks on this object.
			lock (this)
			{
				// The field is null once cleanup has run, so a repeated call returns at once.
				if (m_ConnectionPoint == null)
				{
					return;
				}
				// Each helper's m_dwCookie is the value Unadvise takes to detach that one sink.
				foreach (_DWSpellEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
				{
					m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
				}
				// Comes after the loop because each Unadvise call still needs the live connection
				// point.
				Marshal.ReleaseComObject(m_ConnectionPoint);
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
			}
		}

		/// <summary>
		/// Finalizer: runs UnadviseAll on the finalizer thread, and that call returns at once if
		/// cleanup has already run.
		/// </summary>
		~_DWSpellEvents_EventProvider()
		{
			UnadviseAll();
		}
	}
}
