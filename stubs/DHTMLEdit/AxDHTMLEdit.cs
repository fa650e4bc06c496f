// Plain stand-in for the outside DHTML editing ActiveX control (no rendering). It keeps the page's
// HTML as text, edits it through the commands and the DOM calls the program makes, keeps its own
// undo and redo steps, and shows the HTML read-only in its area.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DHTMLEDLib;

namespace AxDHTMLEDLib
{
    public class AxDHTMLEdit : Control, ISupportInitialize
    {
        private string page = "";
        // The only selection this control knows: the whole of the body's content (SELECTALL).
        // Without it the insertion point is the end of the body's content.
        private bool bodySelected;
        private readonly Stack<string> undoSteps = new Stack<string>();
        private readonly Stack<string> redoSteps = new Stack<string>();
        private readonly PageDocument document;
        private readonly PageView view;

        public event EventHandler DisplayChanged;
        public event EventHandler DocumentComplete;
        public event EventHandler<_DHTMLEditEvents_ShowContextMenuEvent> ShowContextMenu;

        public AxDHTMLEdit()
        {
            document = new PageDocument(this);
            view = new PageView(this);
            view.Multiline = true;
            view.ReadOnly = true;
            view.WordWrap = false;
            view.ScrollBars = ScrollBars.Both;
            view.Dock = DockStyle.Fill;
            Controls.Add(view);
        }

        /// <summary>Kept for the designer; the stand-in has no saved state to read from it.</summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public AxHost.State OcxState { get; set; }

        /// <summary>The folder relative links of the page are read against; kept only, since nothing is rendered.</summary>
        public string BaseURL { get; set; }

        /// <summary>True once the page has been changed through the control since it was set or emptied.</summary>
        public bool IsDirty { get; private set; }

        public object DOM
        {
            get { return document; }
        }

        /// <summary>Setting it loads a new page: no changes, no undo steps, then DocumentComplete.</summary>
        public string DocumentHTML
        {
            get { return page; }
            set
            {
                Load(value);
                OnDocumentComplete(EventArgs.Empty);
            }
        }

        /// <summary>The text inside the page's first title element, or an empty string.</summary>
        public string DocumentTitle
        {
            get
            {
                int open = page.IndexOf("<title", StringComparison.OrdinalIgnoreCase);
                if (open < 0) return "";
                int start = page.IndexOf('>', open);
                if (start < 0) return "";
                start++;
                int stop = page.IndexOf("</title", start, StringComparison.OrdinalIgnoreCase);
                if (stop < 0) return "";
                return page.Substring(start, stop - start);
            }
        }

        public void NewDocument()
        {
            Load("");
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        /// <summary>ENABLED for the commands that would change or copy something now, DISABLED for the rest.</summary>
        public DHTMLEDITCMDF QueryStatus(DHTMLEDITCMDID cmdID)
        {
            bool available;
            switch (cmdID)
            {
                case DHTMLEDITCMDID.DECMD_UNDO:
                    available = undoSteps.Count > 0;
                    break;
                case DHTMLEDITCMDID.DECMD_REDO:
                    available = redoSteps.Count > 0;
                    break;
                case DHTMLEDITCMDID.DECMD_SELECTALL:
                    available = true;
                    break;
                case DHTMLEDITCMDID.DECMD_DELETE:
                case DHTMLEDITCMDID.DECMD_CUT:
                case DHTMLEDITCMDID.DECMD_COPY:
                    available = bodySelected;
                    break;
                case DHTMLEDITCMDID.DECMD_PASTE:
                    available = Clipboard.ContainsText();
                    break;
                default:
                    available = false;
                    break;
            }
            return available ? DHTMLEDITCMDF.DECMDF_ENABLED : DHTMLEDITCMDF.DECMDF_DISABLED;
        }

        /// <summary>Runs the undo, redo, select-all and clipboard commands and answers the font
        /// queries; any other command changes nothing.</summary>
        public object ExecCommand(DHTMLEDITCMDID cmdID)
        {
            switch (cmdID)
            {
                case DHTMLEDITCMDID.DECMD_GETFONTNAME:
                    return FontAttributeAtInsertionPoint("face");
                case DHTMLEDITCMDID.DECMD_GETFONTSIZE:
                    return FontAttributeAtInsertionPoint("size");
                case DHTMLEDITCMDID.DECMD_UNDO:
                    if (undoSteps.Count > 0)
                    {
                        redoSteps.Push(page);
                        ChangePage(undoSteps.Pop());
                    }
                    break;
                case DHTMLEDITCMDID.DECMD_REDO:
                    if (redoSteps.Count > 0)
                    {
                        undoSteps.Push(page);
                        ChangePage(redoSteps.Pop());
                    }
                    break;
                case DHTMLEDITCMDID.DECMD_SELECTALL:
                    bodySelected = true;
                    break;
                case DHTMLEDITCMDID.DECMD_COPY:
                    CopyBody();
                    break;
                case DHTMLEDITCMDID.DECMD_CUT:
                    if (bodySelected)
                    {
                        CopyBody();
                        PasteHTML("");
                    }
                    break;
                case DHTMLEDITCMDID.DECMD_DELETE:
                    if (bodySelected) PasteHTML("");
                    break;
                case DHTMLEDITCMDID.DECMD_PASTE:
                    if (Clipboard.ContainsText()) PasteHTML(Clipboard.GetText());
                    break;
            }
            return null;
        }

        /// <summary>The attribute of the innermost font tag still open at the insertion point, or null.</summary>
        private string FontAttributeAtInsertionPoint(string attribute)
        {
            int start, stop;
            FindBody(out start, out stop);
            var open = new Stack<string>();
            foreach (System.Text.RegularExpressions.Match tag in System.Text.RegularExpressions.Regex.Matches(
                page.Substring(0, stop), @"<(/?)font\b([^>]*)>", System.Text.RegularExpressions.RegexOptions.IgnoreCase))
            {
                if (tag.Groups[1].Value == "/") { if (open.Count > 0) open.Pop(); }
                else open.Push(tag.Groups[2].Value);
            }
            foreach (string attributes in open)
            {
                var value = System.Text.RegularExpressions.Regex.Match(attributes,
                    attribute + @"\s*=\s*(?:""([^""]*)""|([^"" ]+))", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
                if (value.Success) return value.Groups[1].Success ? value.Groups[1].Value : value.Groups[2].Value;
            }
            return null;
        }

        /// <summary>Puts the markup in place of the selected body content, or at the end of the body's content.</summary>
        internal void PasteHTML(string html)
        {
            int start, stop;
            FindBody(out start, out stop);
            if (!bodySelected) start = stop;
            undoSteps.Push(page);
            redoSteps.Clear();
            ChangePage(page.Substring(0, start) + html + page.Substring(stop));
        }

        /// <summary>Raises ShowContextMenu for a right click at a point of the read-only view.</summary>
        internal void RightClick(System.Drawing.Point viewPoint)
        {
            System.Drawing.Point at = PointToClient(view.PointToScreen(viewPoint));
            OnShowContextMenu(new _DHTMLEditEvents_ShowContextMenuEvent(at.X, at.Y));
        }

        protected virtual void OnDisplayChanged(EventArgs e)
        {
            EventHandler handler = DisplayChanged;
            if (handler != null) handler(this, e);
        }

        protected virtual void OnDocumentComplete(EventArgs e)
        {
            EventHandler handler = DocumentComplete;
            if (handler != null) handler(this, e);
        }

        protected virtual void OnShowContextMenu(_DHTMLEditEvents_ShowContextMenuEvent e)
        {
            EventHandler<_DHTMLEditEvents_ShowContextMenuEvent> handler = ShowContextMenu;
            if (handler != null) handler(this, e);
        }

        /// <summary>Mono's TextBox shrinks to one line when its handle is made; the view is docked again afterwards.</summary>
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            PerformLayout();
        }

        private void Load(string html)
        {
            undoSteps.Clear();
            redoSteps.Clear();
            bodySelected = false;
            page = html ?? "";
            view.Text = page;
            IsDirty = false;
        }

        /// <summary>A change of the page: it is shown, the selection collapses to the insertion point, DisplayChanged follows.</summary>
        private void ChangePage(string html)
        {
            page = html;
            bodySelected = false;
            view.Text = page;
            IsDirty = true;
            OnDisplayChanged(EventArgs.Empty);
        }

        private void CopyBody()
        {
            if (!bodySelected) return;
            int start, stop;
            FindBody(out start, out stop);
            if (stop > start) Clipboard.SetText(page.Substring(start, stop - start));
        }

        /// <summary>
        /// The body's content runs from after the opening body tag to the closing one; a page without
        /// them is all content.
        /// </summary>
        private void FindBody(out int start, out int stop)
        {
            start = 0;
            int open = page.IndexOf("<body", StringComparison.OrdinalIgnoreCase);
            if (open >= 0)
            {
                int close = page.IndexOf('>', open);
                if (close >= 0) start = close + 1;
            }
            stop = page.IndexOf("</body", start, StringComparison.OrdinalIgnoreCase);
            if (stop < 0) stop = page.Length;
        }

        /// <summary>The read-only view of the page's HTML; its right clicks become the control's ShowContextMenu.</summary>
        private class PageView : TextBox
        {
            private const int WM_CONTEXTMENU = 0x007B;
            private readonly AxDHTMLEdit owner;

            public PageView(AxDHTMLEdit owner)
            {
                this.owner = owner;
            }

            /// <summary>Keeps the TextBox's own menu away; the control's menu comes through ShowContextMenu.</summary>
            protected override void WndProc(ref Message m)
            {
                if (m.Msg == WM_CONTEXTMENU) return;
                base.WndProc(ref m);
            }

            protected override void OnMouseUp(MouseEventArgs e)
            {
                base.OnMouseUp(e);
                if (e.Button == MouseButtons.Right) owner.RightClick(e.Location);
            }
        }
    }
}
