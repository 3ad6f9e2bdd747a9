/*
 * Declares the managed view of a COM multimedia control so that .NET code can create it and call
 * it through COM interop. Imci and MMControlClass use the same dispatch IDs, so a call through
 * either one reaches the same member of the COM object. The enums hold the integer values the
 * control exchanges, and each carries a type-library GUID.
 */
namespace MCI
{
    using System;
    using System.Runtime.InteropServices;
    using System.Reflection;

    #pragma warning disable 67

    [ComImport, DefaultMember("_Command"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("B7ABC220-DF71-11CF-8E74-00A0C90F26F8")]
    public interface Imci
    {
        [DispId(-552), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void AboutBox();
        [DispId(-550)]
        void Refresh();
        [DispId(0x610)]
        void OLEDrag();
    }

    [Guid("C1A8AF37-1257-101B-8FB0-0020AF039CA3")]
    public enum RecordModeConstants
    {
        mciRecordInsert,
        mciRecordOverwrite
    }

    [Guid("C1A8AF38-1257-101B-8FB0-0020AF039CA3")]
    public enum MousePointerConstants
    {
        mciDefault = 0,
        mciArrow = 1,
        mciCross = 2,
        mciIBeam = 3,
        mciIcon = 4,
        mciSize = 5,
        mciSizeNESW = 6,
        mciSizeNS = 7,
        mciSizeNWSE = 8,
        mciSizeEW = 9,
        mciUpArrow = 10,
        mciHourglass = 11,
        mciNoDrop = 12,
        mciArrowHourglass = 13,
        mciArrowQuestion = 14,
        mciSizeAll = 15,
        /// <summary>
        /// The values jump from 15 to 99, so they are not contiguous.
        /// </summary>
        mciCustom = 99
    }

    [Guid("C1A8AF39-1257-101B-8FB0-0020AF039CA3")]
    public enum ModeConstants
    {
        /// <summary>
        /// The values run from 524 to 530, not from zero.
        /// </summary>
        mciModeNotOpen = 524,
        mciModeStop = 525,
        mciModePlay = 526,
        mciModeRecord = 527,
        mciModeSeek = 528,
        mciModePause = 529,
        mciModeReady = 530
    }

    [Guid("C1A8AF40-1257-101B-8FB0-0020AF039CA3")]
    public enum NotifyConstants
    {
        /// <summary>
        /// Each value is a separate bit: 1, 2, 4 and 8.
        /// </summary>
        mciNotifySuccessful = 1,
        mciNotifySuperseded = 2,
        mciAborted = 4,
        mciFailure = 8
    }

    /// <summary>
    /// ComImport plus the Guid lets new MMControlClass() create the COM object by that CLSID.
    /// ClassInterface None means no class interface is generated. The ComSourceInterfaces string
    /// lists the event interface names, separated and ended by null characters.
    /// </summary>
    [ComImport, DefaultMember("_Command"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), Guid("C1A8AF25-1257-101B-8FB0-0020AF039CA3"), ComSourceInterfaces("MCI.DmciEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    public class MMControlClass : Imci, MMControl, DmciEvents_Event
    {
        // Methods
        [DispId(-552), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void AboutBox();
        /// <summary>
        /// These members are extern and have no body. The runtime sends each call to the COM object
        /// by its DispId, which must match the DispId on Imci.
        /// </summary>
        [DispId(-550)]
        public virtual extern void Refresh();
        [DispId(0x610)]
        public virtual extern void OLEDrag();
    }

    [Guid("D8898461-742F-11CF-8AEA-00AA00C00905")]
    public enum OLEDropConstants
    {
        mciOLEDropNone,
        mciOLEDropManual
    }

    [Guid("D8898463-742F-11CF-8AEA-00AA00C00905")]
    public enum OLEDropEffectConstants
    {
        mciOLEDropEffectNone = 0,
        mciOLEDropEffectCopy = 1,
        mciOLEDropEffectMove = 2,
        /// <summary>
        /// 0x80000000 is outside the range of int, so this high bit is written as int.MinValue.
        /// </summary>
        mciOLEDropEffectScroll = -2147483648  // 0x80000000
    }


    [Guid("C1A8AF41-1257-101B-8FB0-0020AF039CA3")]
    public enum OrientationConstants
    {
        mciOrientHorz,
        mciOrientVert
    }


}
