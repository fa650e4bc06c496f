/*
 * Signature for handlers that receive DeleteWord notifications with their offset payload.
 */
using System;

namespace AxWSPELLLib
{
	public delegate void _DWSpellEvents_DeleteWordEventHandler (
        System.Object sender,
        AxWSPELLLib._DWSpellEvents_DeleteWordEvent e);
}
