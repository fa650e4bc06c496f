// Plain stand-in for the outside DHTML editing ActiveX control (no rendering): the data of its
// ShowContextMenu event, the point of the right click in the control's own coordinates.
using System;

namespace AxDHTMLEDLib
{
    public class _DHTMLEditEvents_ShowContextMenuEvent : EventArgs
    {
        public int xPos;
        public int yPos;

        public _DHTMLEditEvents_ShowContextMenuEvent(int xPos, int yPos)
        {
            this.xPos = xPos;
            this.yPos = yPos;
        }
    }
}
