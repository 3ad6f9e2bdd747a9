namespace MCI
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface of the control: it carries Imci's identity, and a caller's "new MMControl()"
    /// binds to MMControlClass.
    /// </summary>
    [ComImport, CoClass(typeof(MMControlClass)), Guid("B7ABC220-DF71-11CF-8E74-00A0C90F26F8")]
    public interface MMControl : Imci
    {
    }

    /// <summary>
    /// Event interface of the DmciEvents source; no caller raises or handles its events, so it holds
    /// no members.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface DmciEvents_Event
    {
    }

}
