/*
 * Declares two COM dual interfaces, one for a data object and one for its list of file names.
 * Managed code can read and set data by a short format code, and can add, remove or enumerate file
 * names.
 */
namespace MCI
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    #pragma warning disable 67

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("2334D2B1-713E-11CF-8AE5-00AA00C00905")]
    public interface IVBDataObject
    {
        [DispId(1)]
        void Clear();
        /// <summary>
        /// UnmanagedType.Struct marshals the result as a VARIANT, which reaches the caller boxed as
        /// object.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetData([In] short sFormat);
        [DispId(3)]
        bool GetFormat([In] short sFormat);
        /// <summary>
        /// Both arguments are optional VARIANTs, so a caller may leave out either one.
        /// </summary>
        [DispId(4)]
        void SetData([In, Optional, MarshalAs(UnmanagedType.Struct)] object vValue, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vFormat);
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("2334D2B3-713E-11CF-8AE5-00AA00C00905")]
    public interface IVBDataObjectFiles : IEnumerable
    {
        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.BStr)] string bstrFilename, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vIndex);
        [DispId(3)]
        void Clear();
        [DispId(4)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object vIndex);
        /// <summary>
        /// DispId -4 marks the standard COM enumerator. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, and new hides the inherited method.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

}
