/*
 * Bridges a COM spell-checking object's outgoing event interface to .NET delegates through
 * connection points. The constructor keeps the source object as a connection point container. The
 * first add_ call runs Init, which finds the connection point and creates the list of sink
 * helpers. Each add_ call advises a new sink helper that carries one delegate, and records the
 * cookie it gets back. Each remove_ call finds the first helper holding an equal delegate for that
 * event and unadvises it by cookie. If that was the only helper, remove_ releases the connection
 * point, so the next add_ starts over.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace WSPELLLib
{
	internal sealed partial class _DWSpellEvents_EventProvider : _DWSpellEvents_Event, IDisposable
	{
		/// <summary>
		/// Source object cast in the constructor; Init asks it for the connection point, so it must
		/// be set before any add_ call.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Sink helpers currently advised, in advise order; null before the first add_ and again
		/// after the last helper is removed, which every remove_ method treats as nothing to
		/// remove.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Connection point for the event interface; null means either Init has not run yet or the
		/// last helper was removed and the point released, and each add_ method tests it to decide
		/// whether to run Init.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the connection point for the event interface, whose ID is built from a fixed
		/// 16-byte array, and starts an empty helper list; called only under the lock from add_
		/// methods while the connection point is null.
		/// </summary>
		private void Init()
		{
			IConnectionPoint conn = null;
			Guid riid = new Guid(new byte[] { 194, 56, 83, 36, 163, 188, 44, 74, 167, 183, 83, 52, 89, 153, 168, 232 });
			// A failing lookup surfaces as an exception from the COM call, leaving both fields
			// unchanged so the next add_ tries Init again.
			m_ConnectionPointContainer.FindConnectionPoint(ref riid, out conn);
			m_ConnectionPoint = (IConnectionPoint)conn;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Registers handler by advising a fresh sink helper whose only set delegate is this one;
		/// the source calls every advised helper for each event, and helpers whose delegate for
		/// that event is null ignore it.
		/// </summary>
		public void add_MisspelledWord(_DWSpellEvents_MisspelledWordEventHandler handler)
		{
			// Locking on the instance keeps Init, Advise and the list append together, so another
			// add_ or remove_ cannot see a half-registered helper.
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					// Lazy setup; it also runs again after a remove_ released the point, creating
					// a new list.
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				// Advise runs before the delegate and list entry are set, so if it throws nothing
				// is recorded and the helper is dropped.
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				// The cookie is what remove_ later passes to Unadvise; without it the sink could
				// not be detached from the source.
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_MisspelledWordDelegate = handler;
				// Adding the same handler twice yields two helpers and two advisements; each
				// remove_ call detaches one of them.
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Detaches the first helper whose misspelled-word delegate equals handler, where delegate
		/// equality compares target and method; a handler that was never added, or a null list,
		/// leaves everything unchanged.
		/// </summary>
		public void remove_MisspelledWord(_DWSpellEvents_MisspelledWordEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				// count is taken before RemoveAt, so the count == 1 test below means the list held
				// only the helper being removed.
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					// Helpers registered for other events have a null field here and are skipped.
					// Example: list [DoubledWord, MisspelledWord A, MisspelledWord A]; removing A
					// matches index 1, removes it and stops, leaving the second A advised.
					if (_DWSpellEvents_SinkHelper.m_MisspelledWordDelegate != null && _DWSpellEvents_SinkHelper.m_MisspelledWordDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						// Last helper gone: release the runtime wrapper of the connection point
						// and null both fields so the next add_ runs Init again; with a starting
						// count of 3 this is skipped and the point stays live.
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Stops at the first match, so the loop never reads indexes shifted by
						// RemoveAt.
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern as add_MisspelledWord, filling the word-with-digits slot of a new helper.
		/// </summary>
		public void add_WordWithDigits(_DWSpellEvents_WordWithDigitsEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_WordWithDigitsDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors remove_MisspelledWord but matches only on the word-with-digits delegate.
		/// </summary>
		public void remove_WordWithDigits(_DWSpellEvents_WordWithDigitsEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_WordWithDigitsDelegate != null && _DWSpellEvents_SinkHelper.m_WordWithDigitsDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						// RemoveAt runs before Unadvise, so the helper is already out of the list
						// when the source is told to stop calling it.
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern, storing the mixed-case-word handler in its own helper.
		/// </summary>
		public void add_MixedCaseWord(_DWSpellEvents_MixedCaseWordEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_MixedCaseWordDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Matches only on the mixed-case-word field, so a helper added through another event's
		/// add_ is never removed here.
		/// </summary>
		public void remove_MixedCaseWord(_DWSpellEvents_MixedCaseWordEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_MixedCaseWordDelegate != null && _DWSpellEvents_SinkHelper.m_MixedCaseWordDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern, storing the doubled-word handler.
		/// </summary>
		public void add_DoubledWord(_DWSpellEvents_DoubledWordEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_DoubledWordDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors the other remove_ methods for the doubled-word field, including the release when
		/// the list held one helper.
		/// </summary>
		public void remove_DoubledWord(_DWSpellEvents_DoubledWordEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_DoubledWordDelegate != null && _DWSpellEvents_SinkHelper.m_DoubledWordDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern, storing the capitalization handler.
		/// </summary>
		public void add_Capitalization(_DWSpellEvents_CapitalizationEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_CapitalizationDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors the other remove_ methods for the capitalization field.
		/// </summary>
		public void remove_Capitalization(_DWSpellEvents_CapitalizationEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_CapitalizationDelegate != null && _DWSpellEvents_SinkHelper.m_CapitalizationDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern, storing the conditionally-change-word handler.
		/// </summary>
		public void add_ConditionallyChangeWord(_DWSpellEvents_ConditionallyChangeWordEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_ConditionallyChangeWordDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors the other remove_ methods for the conditionally-change-word field.
		/// </summary>
		public void remove_ConditionallyChangeWord(_DWSpellEvents_ConditionallyChangeWordEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_ConditionallyChangeWordDelegate != null && _DWSpellEvents_SinkHelper.m_ConditionallyChangeWordDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern, storing the end-of-text handler.
		/// </summary>
		public void add_EndOfText(_DWSpellEvents_EndOfTextEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_EndOfTextDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors the other remove_ methods for the end-of-text field.
		/// </summary>
		public void remove_EndOfText(_DWSpellEvents_EndOfTextEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_EndOfTextDelegate != null && _DWSpellEvents_SinkHelper.m_EndOfTextDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern, storing the undo-change handler.
		/// </summary>
		public void add_UndoChange(_DWSpellEvents_UndoChangeEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_UndoChangeDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors the other remove_ methods for the undo-change field.
		/// </summary>
		public void remove_UndoChange(_DWSpellEvents_UndoChangeEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_UndoChangeDelegate != null && _DWSpellEvents_SinkHelper.m_UndoChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern, storing the replace-word handler.
		/// </summary>
		public void add_ReplaceWord(_DWSpellEvents_ReplaceWordEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_ReplaceWordDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors the other remove_ methods for the replace-word field.
		/// </summary>
		public void remove_ReplaceWord(_DWSpellEvents_ReplaceWordEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_ReplaceWordDelegate != null && _DWSpellEvents_SinkHelper.m_ReplaceWordDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Same pattern; the delete-word handler takes an int, which the helper passes through from
		/// the event source.
		/// </summary>
		public void add_DeleteWord(_DWSpellEvents_DeleteWordEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = new _DWSpellEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(_DWSpellEvents_SinkHelper, out pdwCookie);
				_DWSpellEvents_SinkHelper.m_dwCookie = pdwCookie;
				_DWSpellEvents_SinkHelper.m_DeleteWordDelegate = handler;
				m_aEventSinkHelpers.Add(_DWSpellEvents_SinkHelper);
			}
		}

		/// <summary>
		/// Mirrors the other remove_ methods for the delete-word field; an empty list returns early
		/// like the null case.
		/// </summary>
		public void remove_DeleteWord(_DWSpellEvents_DeleteWordEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = m_aEventSinkHelpers.Count;
				int num = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					_DWSpellEvents_SinkHelper _DWSpellEvents_SinkHelper = (_DWSpellEvents_SinkHelper)m_aEventSinkHelpers[num];
					if (_DWSpellEvents_SinkHelper.m_DeleteWordDelegate != null && _DWSpellEvents_SinkHelper.m_DeleteWordDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(num);
						m_ConnectionPoint.Unadvise(_DWSpellEvents_SinkHelper.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					else
					{
						num++;
					}
				}
				while (num < count);
			}
		}

		/// <summary>
		/// Stores the event source; the cast throws InvalidCastException if obj does not implement
		/// IConnectionPointContainer, and no COM lookup happens until the first add_.
		/// </summary>
		public _DWSpellEvents_EventProvider(object obj)
		{
			m_ConnectionPointContainer = (IConnectionPointContainer)obj;
		}

		/// <summary>
		/// Runs UnadviseAll, then tells the runtime not to call a finalizer for this instance.
		/// </summary>
		public void Dispose()
		{
			UnadviseAll();
			GC.SuppressFinalize(this);
		}
	}
}
