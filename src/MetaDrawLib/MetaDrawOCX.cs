/*
 * Declares COM interop types through which .NET code calls a drawing control's data-object,
 * file-list and picture-collection servers. Each interface is dispatch-only, so calls go through
 * IDispatch by each member's DispId rather than by vtable slot, and those ids must match the
 * server's. MDDataObjectClass is the creatable class: constructing it makes the runtime create the
 * COM object for its Guid, and its extern methods forward to that object.
 */
using System; 
using System.Runtime.CompilerServices; 
using System.Runtime.InteropServices; 
using System.Collections; 

namespace MetaDrawLib 
{ 
  /// <summary>
  /// Optional object parameters are marshaled as VARIANTs, and omitting one from C# passes
  /// Type.Missing, which the server receives as a parameter not supplied.
  /// </summary>
  [ComImport, Guid("32308202-644D-A583-AD61-00403333EC93"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)] 
  public interface IMDDataObject
  {
    [DispId(2)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    stdole.StdPicture GetPicture([Optional] [MarshalAs(UnmanagedType.Struct)] object vtFormat);

    [DispId(3)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    void SetPicture([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pPic, [Optional] [MarshalAs(UnmanagedType.Struct)] object vtFormat);

    [DispId(4)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    void Clear();

    [DispId(5)]
    [return: MarshalAs(UnmanagedType.Struct)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    object GetData([Optional] [MarshalAs(UnmanagedType.Struct)] object vtFormat);

    [DispId(6)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    int GetFormat(int lFormat);

    [DispId(7)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    void SetData([Optional] [MarshalAs(UnmanagedType.Struct)] object data, [Optional] [MarshalAs(UnmanagedType.Struct)] object vtFormat);
  }

  [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("32308204-644D-A583-AD61-00403333EC93"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  public interface IMDDataObjectFiles
  {
        
    /// <summary>
    /// get_Item and set_Item share DispId 2, so both reach the same server member, one reading and
    /// one writing the file name at a 16-bit index.
    /// </summary>
    [DispId(2)]
    [return: MarshalAs(UnmanagedType.BStr)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    string get_Item(short nIndex);

    [DispId(2)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    void set_Item(short nIndex, [MarshalAs(UnmanagedType.BStr)] string p1);

    [DispId(3)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    void Add([MarshalAs(UnmanagedType.BStr)] string filename, [Optional] [MarshalAs(UnmanagedType.Struct)] object varIndex);

    [DispId(4)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    void Clear();

    [DispId(5)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    void Remove(short nIndex);
  }

  [ComImport, Guid("32308206-644D-A583-AD61-00403333EC93"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  public interface IMDrawPicture : IEnumerable
  {      

    [DispId(2)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    int Count();

    [DispId(3)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    int Item(int idx);

    /// <summary>
    /// DispId -4 is the standard DISPID_NEWENUM, and the custom marshaler wraps the server's
    /// IEnumVARIANT in a .NET IEnumerator so foreach can iterate a picture object. The new modifier
    /// hides the IEnumerable method with the same signature.
    /// </summary>
    [DispId(-4)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    new IEnumerator GetEnumerator();
  }

  /// <summary>
  /// new MDDataObjectClass() creates the COM object registered under this Guid.
  /// ClassInterfaceType.None means no class interface is generated, so callers reach members
  /// through the implemented interfaces or these methods.
  /// </summary>
  [ComImport, Guid("32308212-644D-A583-AD61-00403333EC93"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
  public class MDDataObjectClass : MetaDrawLib.IMDDataObject, MDDataObject
{
    /// <summary>
    /// Each extern method carries the same DispId as its IMDDataObject counterpart, so a call on
    /// the class and a call through the interface reach the same server member.
    /// </summary>
    [DispId(2)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    public virtual extern stdole.StdPicture GetPicture([Optional][MarshalAs(UnmanagedType.Struct)] object vtFormat);

    [DispId(3)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    public virtual extern void SetPicture([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pPic, [Optional][MarshalAs(UnmanagedType.Struct)] object vtFormat);

    [DispId(4)]  
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    public virtual extern void Clear();

    [DispId(5)]
    [return: MarshalAs(UnmanagedType.Struct)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    public virtual extern object GetData([Optional][MarshalAs(UnmanagedType.Struct)] object vtFormat);

    [DispId(6)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    public virtual extern int GetFormat(int lFormat);

    [DispId(7)]
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    public virtual extern void SetData([Optional][MarshalAs(UnmanagedType.Struct)] object data, [Optional][MarshalAs(UnmanagedType.Struct)] object vtFormat);
  }
} 
