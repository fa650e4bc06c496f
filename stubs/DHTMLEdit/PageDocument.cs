// Plain stand-in for the outside DHTML editing ActiveX control (no rendering): the small objects
// behind AxDHTMLEdit.DOM that the program reaches late-bound as DOM.selection.createrange.pasteHTML.
namespace AxDHTMLEDLib
{
    /// <summary>The page held by the control, as DOM hands it out.</summary>
    public class PageDocument
    {
        private readonly PageSelection pageSelection;

        internal PageDocument(AxDHTMLEdit owner)
        {
            pageSelection = new PageSelection(owner);
        }

        public PageSelection selection
        {
            get { return pageSelection; }
        }
    }

    /// <summary>The control's selection: its insertion point, or the body's content after SELECTALL.</summary>
    public class PageSelection
    {
        private readonly AxDHTMLEdit owner;

        internal PageSelection(AxDHTMLEdit owner)
        {
            this.owner = owner;
        }

        public PageRange createrange()
        {
            return new PageRange(owner);
        }
    }

    /// <summary>A range over the control's selection.</summary>
    public class PageRange
    {
        private readonly AxDHTMLEdit owner;

        internal PageRange(AxDHTMLEdit owner)
        {
            this.owner = owner;
        }

        /// <summary>Puts the markup in place of the selection, or at the insertion point when nothing is selected.</summary>
        public void pasteHTML(string html)
        {
            owner.PasteHTML(html);
        }
    }
}
