// Plain stand-in for the outside DHTML editing ActiveX control (no rendering): the command numbers
// the program passes to AxDHTMLEdit.ExecCommand and QueryStatus.
namespace DHTMLEDLib
{
    public enum DHTMLEDITCMDID
    {
        DECMD_BOLD = 5000,
        DECMD_COPY = 5002,
        DECMD_CUT = 5003,
        DECMD_DELETE = 5004,
        DECMD_DELETECELLS = 5005,
        DECMD_DELETECOLS = 5006,
        DECMD_DELETEROWS = 5007,
        DECMD_FINDTEXT = 5008,
        DECMD_FONT = 5009,
        DECMD_GETFONTNAME = 5013,
        DECMD_GETFONTSIZE = 5014,
        DECMD_INDENT = 5018,
        DECMD_INSERTCELL = 5019,
        DECMD_INSERTCOL = 5020,
        DECMD_INSERTROW = 5021,
        DECMD_ITALIC = 5023,
        DECMD_JUSTIFYCENTER = 5024,
        DECMD_JUSTIFYLEFT = 5025,
        DECMD_JUSTIFYRIGHT = 5026,
        DECMD_MERGECELLS = 5029,
        DECMD_ORDERLIST = 5030,
        DECMD_OUTDENT = 5031,
        DECMD_PASTE = 5032,
        DECMD_REDO = 5033,
        DECMD_SELECTALL = 5035,
        DECMD_SPLITCELL = 5047,
        DECMD_UNDERLINE = 5048,
        DECMD_UNDO = 5049,
        DECMD_UNORDERLIST = 5051
    }
}
