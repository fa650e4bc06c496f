// Plain stand-in for the outside DHTML editing ActiveX control (no rendering): the command states
// that AxDHTMLEdit.QueryStatus answers.
namespace DHTMLEDLib
{
    public enum DHTMLEDITCMDF
    {
        DECMDF_NOTSUPPORTED = 0,
        DECMDF_DISABLED = 1,
        DECMDF_ENABLED = 3,
        DECMDF_LATCHED = 7,
        DECMDF_NINCHED = 11
    }
}
