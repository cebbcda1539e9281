/*
 * Declares managed wrappers so .NET code can create and call COM classes. Every method is extern
 * with a Runtime/InternalCall implementation, so each call runs in the registered COM component
 * through interop, not in managed code. Writing new on an interface such as MDrawPicture creates
 * the class its CoClass attribute names, and the Guid on that class selects the COM object.
 */
namespace MetaDrawLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so callers reach the object
    /// only through the interfaces it lists.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("32308214-644D-A583-AD61-00403333EC93")]
    public class MDDataObjectFilesClass : IMDDataObjectFiles, MDDataObjectFiles
    {
        /// <summary>
        /// get_Item and set_Item share DispId 2 because they are the get and put halves of one
        /// indexed property, keyed by a 16-bit index, with strings crossing as BSTRs.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Item([In] short nIndex);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Item([In] short nIndex, [MarshalAs(UnmanagedType.BStr), In] string p1);
        /// <summary>
        /// varIndex is marshaled as a VARIANT and marked optional, so callers may leave it out.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Add([MarshalAs(UnmanagedType.BStr), In] string filename, [Optional, MarshalAs(UnmanagedType.Struct), In] object varIndex);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In] short nIndex);
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("32308216-644D-A583-AD61-00403333EC93")]
    public class MDrawPictureClass : IMDrawPicture, MDrawPicture, IEnumerable
    {
        /// <summary>
        /// Count and Item are declared as methods, not properties, and Item takes and returns an
        /// int.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Count();
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Item([In] int idx);
        /// <summary>
        /// DispId -4 is the COM new-enumerator id, and the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so foreach can walk the items.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Coclass interfaces: each carries its class's default interface under the same Guid, and
    /// CoClass names the class that "new" on the interface creates.
    /// </summary>
    [ComImport, Guid("32308202-644D-A583-AD61-00403333EC93"), CoClass(typeof(MDDataObjectClass))]
    public interface MDDataObject : IMDDataObject
    {
    }

    [ComImport, Guid("32308204-644D-A583-AD61-00403333EC93"), CoClass(typeof(MDDataObjectFilesClass))]
    public interface MDDataObjectFiles : IMDDataObjectFiles
    {
    }

    [ComImport, Guid("32308206-644D-A583-AD61-00403333EC93"), CoClass(typeof(MDrawPictureClass))]
    public interface MDrawPicture : IMDrawPicture
    {
    }

    /// <summary>
    /// Deriving from two base interfaces lets one reference expose the members of both.
    /// </summary>
    [ComImport, Guid("644D8001-3033-A583-AD61-00403333EC93"), CoClass(typeof(MetaDrawClass))]
    public interface MetaDraw : _DMetaDraw, _DMetaDrawEvents_Event
    {
    }
}
