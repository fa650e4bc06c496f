/*
 * Carries the offset reported by a DeleteWord callback to event handlers.
 */
namespace AxWSPELLLib
{
    public class _DWSpellEvents_DeleteWordEvent
    {
        public int offset;
        
       	public _DWSpellEvents_DeleteWordEvent(int offset)
			      {
				      this.offset = offset;
			      }
    }
}
