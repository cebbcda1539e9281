/*
 * Declares a managed wrapper for a COM drawing control. Creating a MetaDrawClass asks COM for the
 * object registered under the class GUID. Every member is extern, so the runtime forwards each
 * call to that object and no managed code runs. Methods and properties carry DISPIDs that identify
 * them through the control's dispatch interface. Indexed properties appear as get_/set_ method
 * pairs that share one DISPID, because C# cannot declare named indexed properties. Arguments typed
 * object cross as VARIANTs and strings as BSTRs, and events return through the source interface
 * named on the class.
 */
using System;
namespace MetaDrawLib{
	/// <summary>
	/// ComImport means the class has no managed body; new MetaDrawClass() creates the COM class
	/// whose CLSID is the Guid below, and it fails with a COMException when that class is not
	/// registered. FCanCreate marks the class as creatable and FControl marks it as a control meant
	/// to be hosted. FLicensed marks it as licensed, so creation can also depend on licensing.
	/// ClassInterfaceType.None stops a class interface being built for this type, so callers reach
	/// it through the interfaces it lists. ComSourceInterfaces names the dispinterface the control
	/// raises events on.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.Guid("644D8000-3033-A583-AD61-00403333EC93")]
	[System.Runtime.InteropServices.ComSourceInterfaces(typeof(_DMetaDrawEvents))]
	public class MetaDrawClass : _DMetaDraw, MetaDraw, _DMetaDrawEvents_Event
	{
		/// <summary>
		/// InternalCall with an extern body means the runtime supplies the call path into the COM
		/// object. DISPID 99 is the number late-bound callers use to reach this member through
		/// IDispatch, so it has to match the control's own dispatch table.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(99)]
		public virtual extern void Clear();
   
		/// <summary>
		/// ObjType is 16-bit, so an int variable needs an explicit cast such as (short)t. The
		/// rectangle is given by its edges: a 100 by 50 box at (10, 20) is passed as 10, 20, 110,
		/// 70. ChangeLogicalCoords takes a width and a height instead, and there the same box would
		/// be 10, 20, 100, 50.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(100)]
		public virtual extern void AddObject(System.Int16 ObjType, System.Int32 Left, System.Int32 Top, System.Int32 Right, System.Int32 Bottom);
    
		/// <summary>
		/// Takes only the type, so no bounds cross the call, unlike AddObject at DISPID 100.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(101)]
		public virtual extern void AddObjectDefault(System.Int16 ObjType);
    
		/// <summary>
		/// The handle is an Int32. That is the same width used for the other object handles in this
		/// class, such as CreateLink's Object1 and Object2 and ArrangeObjects' OBJHANDLE.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(102)]
		public virtual extern void RemoveObject(System.Int32 OBJHANDLE);
    
		/// <summary>
		/// All four edges are ref parameters, so C# requires initialised variables, and the control
		/// can write new values into them before returning. crdType is passed by value. SetBounds
		/// takes the same four values in the same left, top, right, bottom order.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(103)]
		public virtual extern void GetBounds(ref System.Int32 Left, ref System.Int32 Top, ref System.Int32 Right, ref System.Int32 Bottom, System.Int16 crdType);
    
		/// <summary>
		/// Same parameter order and types as GetBounds, but by value, so nothing the control does
		/// can change the caller's variables.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(104)]
		public virtual extern void SetBounds(System.Int32 Left, System.Int32 Top, System.Int32 Right, System.Int32 Bottom, System.Int16 crdType);
    
		/// <summary>
		/// Both objects are given as Int32 handles and the kind of link as a 16-bit value, so an
		/// int link type needs a cast.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(105)]
		public virtual extern void CreateLink(System.Int32 Object1, System.Int32 Object2, System.Int16 LinkType);
    
		/// <summary>
		/// nIdx is an Int16, so indexes above 32767 cannot be expressed. X and Y are 32-bit, like
		/// the coordinates elsewhere in the class.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(106)]
		public virtual extern void SetLinkPoint(System.Int16 nIdx, System.Int32 X, System.Int32 Y, System.Int16 crdType);
    
		/// <summary>
		/// parArr is a ref Int32, which the marshaller passes as the address of that one referenced
		/// value. This declaration says nothing about how many values the control touches through
		/// it. GetParamsEx at DISPID 140 exchanges the same data as a VARIANT instead.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(107)]
		public virtual extern System.Int32 GetParams(System.Int32 parFirst, System.Int32 parNum, ref System.Int32 parArr, System.Int16 crdType);
    
		/// <summary>
		/// parArr travels as a VARIANT, so a managed array such as new int[] { 1, 2, 3 } is wrapped
		/// as a SAFEARRAY of 32-bit integers. A boxed single int would travel as a scalar VARIANT
		/// instead. parFirst and parNum are plain Int32 values, and the Int32 result must be read
		/// by the caller.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(108)]
		public virtual extern System.Int32 SetParams(System.Int32 parFirst, System.Int32 parNum, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object parArr, System.Int16 crdType);
    
		/// <summary>
		/// The offsets are ref parameters, so after the call ofsX and ofsY can hold values set by
		/// the control. Keep a copy of the requested offsets if they are needed afterwards. The
		/// 16-bit return value is the caller's only direct result.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(109)]
		public virtual extern System.Int16 MoveObjects(ref System.Int32 ofsX, ref System.Int32 ofsY, System.Int16 crdType);
    
		/// <summary>
		/// fAngle is a Single, so a double such as 45.0 needs a cast or an f suffix (45f); C# has
		/// no implicit narrowing from double to float.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(110)]
		public virtual extern void RotateObjects(System.Int32 X, System.Int32 Y, System.Single fAngle, System.Int16 crdType);
    
		/// <summary>
		/// Takes no arguments and reports its outcome only as an Int16 that the caller must check.
		/// WebGoForward at DISPID 112 has the same shape.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(111)]
		public virtual extern System.Int16 WebGoBack();
    
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(112)]
		public virtual extern System.Int16 WebGoForward();
    
		/// <summary>
		/// URL is marshalled as a BSTR. TargetFrame and HLNF are VARIANTs that are not marked
		/// Optional, so C# callers must pass a value for each. A null object crosses as an empty
		/// VARIANT, and Type.Missing crosses as the standard missing-parameter VARIANT.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(113)]
		public virtual extern System.Int16 WebNavigate([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String URL, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object TargetFrame, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object HLNF);
    
		/// <summary>
		/// The file name is marshalled as a BSTR; a null string crosses as a null BSTR, not an
		/// empty one. The Int16 result carries the outcome.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(114)]
		public virtual extern System.Int16 LoadData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String szFlName);
    
		/// <summary>
		/// Same signature shape as LoadData, so a caller can pass the same path string to both.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(115)]
		public virtual extern System.Int16 SaveData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String szFlName);
    
		/// <summary>
		/// The tag name is a BSTR and the value a VARIANT, so a string, a number or null can be
		/// searched for without overloads. The boxed managed type decides which VARIANT type the
		/// control receives.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(116)]
		public virtual extern System.Int32 FindObjectTags([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String szTagName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object varTagVal, System.Int32 nOptions);
    
		/// <summary>
		/// Takes a single point and a crdType and returns an Int16, unlike ObjectsInRect, which
		/// takes two corners and returns an Int32.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(117)]
		public virtual extern System.Int16 ObjectsHitTest(System.Int32 posX, System.Int32 posY, System.Int16 crdType);
    
		/// <summary>
		/// ClBrdMask is an Int16. PicSrc is Optional; a caller that wants to leave it unset can
		/// pass Type.Missing, which marshals as the COM missing-parameter VARIANT.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(118)]
		public virtual extern System.Int16 CopyToClipboard(System.Int16 ClBrdMask, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object PicSrc);
    
		/// <summary>
		/// Mirrors CopyToClipboard: the same Int16 mask, then an Optional VARIANT named PicDst
		/// rather than PicSrc.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(119)]
		public virtual extern System.Int16 PasteFromClipboard(System.Int16 ClBrdMask, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object PicDst);
    
		/// <summary>
		/// The only argument is a 16-bit flags value; the method returns nothing, so any effect
		/// must be read back through the control's properties.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(120)]
		public virtual extern void RotatePicture(System.Int16 nFlags);
    
		/// <summary>
		/// SpecialName and the DISPID 122 shared with set_ClientToLogicX below make this pair one
		/// indexed COM property. C# code calls it as a method, as in x = ctl.get_ClientToLogicX(i).
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(122)]
		public virtual extern System.Int32 get_ClientToLogicX(System.Int32 index);
		/// <summary>
		/// In COM property-put order the new value comes last, so p1 is the value being assigned
		/// and index selects the slot. A call looks like ctl.set_ClientToLogicX(i, v).
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(122)]
		public virtual extern void set_ClientToLogicX(System.Int32 index, System.Int32 p1);
    
		/// <summary>
		/// The Y counterpart of ClientToLogicX, at DISPID 123, with the same Int32 index and Int32
		/// result.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(123)]
		public virtual extern System.Int32 get_ClientToLogicY(System.Int32 index);
		/// <summary>
		/// Setter paired with get_ClientToLogicY through the shared DISPID 123.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(123)]
		public virtual extern void set_ClientToLogicY(System.Int32 index, System.Int32 p1);
    
		/// <summary>
		/// Another indexed Int32 property pair, at DISPID 124, written through set_LogicToClientX
		/// below.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(124)]
		public virtual extern System.Int32 get_LogicToClientX(System.Int32 index);
		/// <summary>
		/// p1 carries the value written at the given index of LogicToClientX.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(124)]
		public virtual extern void set_LogicToClientX(System.Int32 index, System.Int32 p1);
    
		/// <summary>
		/// The Y counterpart at DISPID 125; as with the other three coordinate properties, both
		/// index and value are Int32.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(125)]
		public virtual extern System.Int32 get_LogicToClientY(System.Int32 index);
		/// <summary>
		/// Setter for LogicToClientY; the index comes first and the value last, as in every set_
		/// method in this class.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(125)]
		public virtual extern void set_LogicToClientY(System.Int32 index, System.Int32 p1);
    
		/// <summary>
		/// Link properties are indexed by an Int16 nIndex, while the object properties take Int32
		/// handles. LinkStyle itself is also an Int16.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(126)]
		public virtual extern System.Int16 get_LinkStyle(System.Int16 nIndex);
		/// <summary>
		/// Setter for LinkStyle; both the index and the value are 16-bit, so int arguments need
		/// casts.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(126)]
		public virtual extern void set_LinkStyle(System.Int16 nIndex, System.Int16 p1);
    
		/// <summary>
		/// LinkWidth is a Single, so double values need a cast before passing to the setter below.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(127)]
		public virtual extern System.Single get_LinkWidth(System.Int16 nIndex);
		/// <summary>
		/// Writes LinkWidth at nIndex; p1 is a float.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(127)]
		public virtual extern void set_LinkWidth(System.Int16 nIndex, System.Single p1);
    
		/// <summary>
		/// LinkLength uses the same Int16 index and Single value as LinkWidth, at DISPID 128.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(128)]
		public virtual extern System.Single get_LinkLength(System.Int16 nIndex);
		/// <summary>
		/// Setter for LinkLength; same value-last order.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(128)]
		public virtual extern void set_LinkLength(System.Int16 nIndex, System.Single p1);
    
		/// <summary>
		/// LinkFlags is an Int16 value at DISPID 129, read per link index.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(129)]
		public virtual extern System.Int16 get_LinkFlags(System.Int16 nIndex);
		/// <summary>
		/// Writes LinkFlags for the link at nIndex.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(129)]
		public virtual extern void set_LinkFlags(System.Int16 nIndex, System.Int16 p1);
    
		/// <summary>
		/// Returns an Int32, the same width used for object handles in AddObject's counterparts and
		/// CreateLink.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(130)]
		public virtual extern System.Int32 get_LinkObject(System.Int16 nIndex);
		/// <summary>
		/// Writes the Int32 object value for the link at nIndex.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(130)]
		public virtual extern void set_LinkObject(System.Int16 nIndex, System.Int32 p1);
    
		/// <summary>
		/// This indexed property is keyed by a BSTR tag name rather than a number. The result is a
		/// VARIANT, so the boxed managed type depends on what the control stores: VT_I4 gives int,
		/// VT_BSTR gives string and VT_EMPTY gives null. Test with is or as before casting.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(131)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		public virtual extern System.Object get_ObjTags([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String TagName);
		/// <summary>
		/// The assigned value crosses as a VARIANT. A C# int becomes VT_I4 and a string becomes
		/// VT_BSTR, so the type stored is decided by the argument's runtime type.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(131)]
		public virtual extern void set_ObjTags([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String TagName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object p1);
    
		/// <summary>
		/// Only a getter exists for DISPID 132, so ClientWidth is read-only from managed code.
		/// nArea is an optional VARIANT, and the result is a Single.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(132)]
		public virtual extern System.Single get_ClientWidth([System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nArea);
    
		/// <summary>
		/// Read-only like ClientWidth, with the same optional nArea and Single result, at DISPID
		/// 133.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(133)]
		public virtual extern System.Single get_ClientHeight([System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nArea);
    
		/// <summary>
		/// OLE_COLOR values are carried as UInt32 with red in the low byte, then green, then blue.
		/// For example, pure red is 0x000000FF and pure blue is 0x00FF0000. ColorTranslator.ToOle
		/// and FromOle convert to and from System.Drawing.Color through an int, so a cast to and
		/// from uint is needed.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(134)]
		[return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 ChooseColor([System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] System.UInt32 clDefColor);
    
		/// <summary>
		/// Tag names are reached by an Int16 position, alongside get_ObjTags' lookup by name.
		/// ObjTagsCount, also an Int16, is declared with the properties below.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(137)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern System.String get_ObjTagsName(System.Int16 nIndex);
		/// <summary>
		/// Writes the tag name at nIndex; p1 is marshalled as a BSTR.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(137)]
		public virtual extern void set_ObjTagsName(System.Int16 nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String p1);
    
		/// <summary>
		/// Returns the tag value at position nIndex as a VARIANT, with the same boxing rules as
		/// get_ObjTags.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(138)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		public virtual extern System.Object get_ObjTagsValue(System.Int16 nIndex);
		/// <summary>
		/// Writes the tag value at nIndex from any value a VARIANT can carry.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(138)]
		public virtual extern void set_ObjTagsValue(System.Int16 nIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object p1);
    
		/// <summary>
		/// parArr is a ref VARIANT, so the control can replace the caller's object entirely, for
		/// example with a managed array unwrapped from a SAFEARRAY. Unlike GetParams, no fixed
		/// Int32 location is involved.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(140)]
		public virtual extern System.Int32 GetParamsEx(System.Int32 parFirst, System.Int32 parNum, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object parArr, System.Int16 crdType);
    
		/// <summary>
		/// Takes an object handle, a bounding rectangle in edge form, two Int32 minimums and an
		/// Int16 Mode. nParam is Optional and can be passed as Type.Missing.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(141)]
		public virtual extern System.Int32 ArrangeObjects(System.Int32 OBJHANDLE, System.Int32 Left, System.Int32 Top, System.Int32 Right, System.Int32 Bottom, System.Int32 MinX, System.Int32 MinY, System.Int16 Mode, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nParam);
    
		/// <summary>
		/// Pictures cross as COM interface pointers. The returned StdPicture is a separate
		/// runtime-callable wrapper that the caller holds; Marshal.ReleaseComObject can release it
		/// early instead of waiting for finalisation.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(142)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern stdole.StdPicture ColorReduction([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture pPicture, System.Int32 nNumColors);
    
		/// <summary>
		/// Same picture-in, picture-out shape as ColorReduction, with two Int32 parameters.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(143)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern stdole.StdPicture NoiseReduction([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture pPicture, System.Int32 nXNoise, System.Int32 nYNoise);
    
		/// <summary>
		/// Same shape again, with a single Int32 parameter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(144)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern stdole.StdPicture Vectorize([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture pPicture, System.Int32 nMinPointSize);
    
		/// <summary>
		/// nLevel is an Optional VARIANT; UndoLevels and UndoAvailable, declared below, are plain
		/// Int16 properties.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(151)]
		public virtual extern System.Int16 Undo([System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nLevel);
    
		/// <summary>
		/// Redo mirrors Undo: the same optional VARIANT argument and an Int16 result.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(152)]
		public virtual extern System.Int16 Redo([System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nLevel);
    
		/// <summary>
		/// The only argument is an optional VARIANT, and the result is an Int32.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(153)]
		public virtual extern System.Int32 EmbeddedControls([System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nOptions);
    
		/// <summary>
		/// Takes two corners, X1, Y1 and X2, Y2, rather than named edges, plus a crdType; the Int32
		/// result must be read by the caller.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(154)]
		public virtual extern System.Int32 ObjectsInRect(System.Int32 X1, System.Int32 Y1, System.Int32 X2, System.Int32 Y2, System.Int16 crdType);
    
		/// <summary>
		/// Takes an Int32 object handle, with the options narrowed to an Int16.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(155)]
		public virtual extern System.Int32 ObjectsOverlappedBy(System.Int32 hndObj, System.Int16 nOptions);
    
		/// <summary>
		/// Unlike AddObject and GetBounds, the rectangle here is origin plus size. A box from (10,
		/// 20) to (110, 70) is passed as 10, 20, 100, 50.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(156)]
		public virtual extern System.Int32 ChangeLogicalCoords(System.Int32 PicLeft, System.Int32 PicTop, System.Int32 PicWidth, System.Int32 PicHeight, System.Int16 crdType);
    
		/// <summary>
		/// vtVar is a VARIANT passed by value, so it can be a path string or another type, and it
		/// is not written back. nPicType is Optional.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(159)]
		public virtual extern System.Int32 LoadPicture([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object vtVar, System.Int16 nPicDst, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nPicType);
    
		/// <summary>
		/// vtVar is a ref VARIANT, unlike LoadPicture, so after the call the caller's object may
		/// hold whatever the control placed there. Initialise it first, because C# requires
		/// definite assignment for ref.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(160)]
		public virtual extern void SavePicture([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object vtVar, System.Int16 nPicDst, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nPicType);
    
		/// <summary>
		/// Takes one Int32 flags value and returns an Int32.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(161)]
		public virtual extern System.Int32 RMArrangeObjects(System.Int32 nFlags);
    
		/// <summary>
		/// An indexed property at DISPID 163, with an Int16 index and an Int32 value; ObjLinkCount,
		/// also Int16, sits at DISPID 162 below.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(163)]
		public virtual extern System.Int32 get_ObjLinks(System.Int16 nIndex);
		/// <summary>
		/// Writes ObjLinks at nIndex; as with every setter here, the value is the last argument.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(163)]
		public virtual extern void set_ObjLinks(System.Int16 nIndex, System.Int32 p1);
    
		/// <summary>
		/// Same signature as ObjectsHitTest, a point plus crdType with an Int16 result, but a
		/// separate DISPID, 164.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(164)]
		public virtual extern System.Int16 ObjectHitMarker(System.Int32 posX, System.Int32 posY, System.Int16 crdType);
    
		/// <summary>
		/// Takes a rectangle as two corners and returns a Single.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(165)]
		public virtual extern System.Single GetGrayScaleValue(System.Int32 X1, System.Int32 Y1, System.Int32 X2, System.Int32 Y2, System.Int16 crdType);
    
		/// <summary>
		/// The link symbol colour is an OLE_COLOR per link index, laid out as described for
		/// ChooseColor.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(166)]
		[return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 get_LinkSymbolColor(System.Int16 nIndex);
		/// <summary>
		/// Writes the colour for the link at nIndex; p1 is a UInt32 OLE_COLOR.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(166)]
		public virtual extern void set_LinkSymbolColor(System.Int16 nIndex, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] System.UInt32 p1);
    
		/// <summary>
		/// Takes no arguments and returns nothing; OLEDragMode and OLEDropMode are separate
		/// properties below.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(167)]
		public virtual extern void OLEDrag();
    
		/// <summary>
		/// Indexed by the C_MarkerType enum, which marshals as its underlying integer, so
		/// out-of-range casts still cross unchecked on the managed side.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(178)]
		[return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 get_MarkerColor(C_MarkerType type);
		/// <summary>
		/// Writes the OLE_COLOR for the given marker type.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(178)]
		public virtual extern void set_MarkerColor(C_MarkerType type, [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] System.UInt32 p1);
    
		/// <summary>
		/// Returns a BSTR, which arrives as a managed string. nPicSrc is Optional, while strMapName
		/// must be supplied.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(181)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern System.String CreateImageMap([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String strMapName, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nPicSrc);
    
		/// <summary>
		/// varSource and varMapType are required VARIANTs and nPicDst is Optional; the Int32 result
		/// must be read by the caller.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(182)]
		public virtual extern System.Int32 ReadImageMap([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object varSource, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object varMapType, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object nPicDst);
    
		/// <summary>
		/// DISPID -550 is the standard OLE stock DISPID_REFRESH, so containers that call the stock
		/// Refresh member reach this method.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-550)]
		public virtual extern void Refresh();
    
		/// <summary>
		/// DISPID -552 is the standard stock DISPID_ABOUTBOX.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();

		/// <summary>
		/// Every property here is declared extern with both accessors. Each read or write is a
		/// separate call into the COM object, so reading a property inside a loop costs a
		/// cross-boundary call per read.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		public virtual extern System.Int32 Version { get; set; }

		/// <summary>
		/// StdPicture properties exchange COM picture objects rather than System.Drawing images.
		/// </summary>
		[System.Runtime.InteropServices.DispId(2)]
		public virtual extern stdole.StdPicture Picture { get; set; }

		[System.Runtime.InteropServices.DispId(3)]
		public virtual extern stdole.StdPicture PictureClip { get; set; }

		[System.Runtime.InteropServices.DispId(4)]
		public virtual extern stdole.StdPicture PictureImage { get; set; }

		/// <summary>
		/// An enum-typed property; the value crosses as the enum's underlying integer.
		/// </summary>
		[System.Runtime.InteropServices.DispId(5)]
		public virtual extern C_PictureType PictureType { get; set; }

		/// <summary>
		/// Declared as a Boolean on the managed side; the interop layer converts it to and from the
		/// COM Boolean form.
		/// </summary>
		[System.Runtime.InteropServices.DispId(6)]
		public virtual extern System.Boolean PictureChanged { get; set; }

		/// <summary>
		/// PicXOfs through PicYSize are Single, while PicLeft through PicHeight are Int32, so the
		/// two groups need different numeric types in caller code.
		/// </summary>
		[System.Runtime.InteropServices.DispId(7)]
		public virtual extern System.Single PicXOfs { get; set; }

		[System.Runtime.InteropServices.DispId(8)]
		public virtual extern System.Single PicYOfs { get; set; }

		[System.Runtime.InteropServices.DispId(9)]
		public virtual extern System.Single PicXSize { get; set; }

		[System.Runtime.InteropServices.DispId(10)]
		public virtual extern System.Single PicYSize { get; set; }

		/// <summary>
		/// Int32 picture origin and size; the same four values appear as ChangeLogicalCoords'
		/// arguments.
		/// </summary>
		[System.Runtime.InteropServices.DispId(11)]
		public virtual extern System.Int32 PicLeft { get; set; }

		[System.Runtime.InteropServices.DispId(12)]
		public virtual extern System.Int32 PicTop { get; set; }

		[System.Runtime.InteropServices.DispId(13)]
		public virtual extern System.Int32 PicWidth { get; set; }

		[System.Runtime.InteropServices.DispId(14)]
		public virtual extern System.Int32 PicHeight { get; set; }

		[System.Runtime.InteropServices.DispId(15)]
		public virtual extern System.Single OrigWidth { get; set; }

		[System.Runtime.InteropServices.DispId(16)]
		public virtual extern System.Single OrigHeight { get; set; }

		[System.Runtime.InteropServices.DispId(17)]
		public virtual extern System.Int32 PictureOptions { get; set; }

		[System.Runtime.InteropServices.DispId(18)]
		public virtual extern System.Int16 HitSensitivity { get; set; }

		/// <summary>
		/// An OLE_COLOR stored as UInt32; assigning ColorTranslator.ToOle(Color.Red) needs a cast
		/// to uint.
		/// </summary>
		[System.Runtime.InteropServices.DispId(19), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 PicBackColor { get; set; }

		[System.Runtime.InteropServices.DispId(20), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 PicBorderColor { get; set; }

		/// <summary>
		/// ScrollBars, ScrollMouse and GridShow are enum-typed, so only the named values are
		/// convenient to assign, but any cast integer crosses.
		/// </summary>
		[System.Runtime.InteropServices.DispId(21)]
		public virtual extern C_ScrollBars ScrollBars { get; set; }

		[System.Runtime.InteropServices.DispId(22)]
		public virtual extern System.Boolean ScrollCheck { get; set; }

		[System.Runtime.InteropServices.DispId(23)]
		public virtual extern C_ScrollMouse ScrollMouse { get; set; }

		[System.Runtime.InteropServices.DispId(24)]
		public virtual extern System.Boolean ScrollKeyboard { get; set; }

		[System.Runtime.InteropServices.DispId(25)]
		public virtual extern C_GridStyle GridShow { get; set; }

		[System.Runtime.InteropServices.DispId(26)]
		public virtual extern System.Boolean GridAlign { get; set; }

		/// <summary>
		/// GridWidth and GridHeight are Int32, unlike MarkerSize, which is a Single.
		/// </summary>
		[System.Runtime.InteropServices.DispId(27)]
		public virtual extern System.Int32 GridWidth { get; set; }

		[System.Runtime.InteropServices.DispId(28)]
		public virtual extern System.Int32 GridHeight { get; set; }

		[System.Runtime.InteropServices.DispId(29)]
		public virtual extern System.Single MarkerSize { get; set; }

		[System.Runtime.InteropServices.DispId(30)]
		public virtual extern stdole.StdPicture MouseCursor { get; set; }

		[System.Runtime.InteropServices.DispId(31)]
		public virtual extern C_MousePointer MousePointer { get; set; }

		[System.Runtime.InteropServices.DispId(32)]
		public virtual extern C_AutoScale AutoScale { get; set; }

		[System.Runtime.InteropServices.DispId(33)]
		public virtual extern C_DropMode DropMode { get; set; }

		/// <summary>
		/// EditMode is an enum, and EditFlags and EventMask are plain Int32 values.
		/// </summary>
		[System.Runtime.InteropServices.DispId(34)]
		public virtual extern C_EditMode EditMode { get; set; }

		[System.Runtime.InteropServices.DispId(35)]
		public virtual extern System.Int32 EditFlags { get; set; }

		/// <summary>
		/// EventMask is an Int32 that can be combined with bitwise operators like any other
		/// integer.
		/// </summary>
		[System.Runtime.InteropServices.DispId(36)]
		public virtual extern System.Int32 EventMask { get; set; }

		[System.Runtime.InteropServices.DispId(37)]
		public virtual extern System.Boolean HotSpots { get; set; }

		/// <summary>
		/// A Boolean property at DISPID 38; Repaint, just below, is enum-typed.
		/// </summary>
		[System.Runtime.InteropServices.DispId(38)]
		public virtual extern System.Boolean Redraw { get; set; }

		[System.Runtime.InteropServices.DispId(39)]
		public virtual extern C_Repaint Repaint { get; set; }

		[System.Runtime.InteropServices.DispId(40)]
		public virtual extern C_OpenDraw OpenDraw { get; set; }

		[System.Runtime.InteropServices.DispId(41)]
		public virtual extern System.Boolean ShowInvisible { get; set; }

		/// <summary>
		/// The clip rectangle is held as Single values, unlike the Int32 export rectangle at
		/// DISPIDs 46 to 49.
		/// </summary>
		[System.Runtime.InteropServices.DispId(42)]
		public virtual extern System.Single ClipLeft { get; set; }

		[System.Runtime.InteropServices.DispId(43)]
		public virtual extern System.Single ClipTop { get; set; }

		[System.Runtime.InteropServices.DispId(44)]
		public virtual extern System.Single ClipWidth { get; set; }

		[System.Runtime.InteropServices.DispId(45)]
		public virtual extern System.Single ClipHeight { get; set; }

		/// <summary>
		/// ExportLeft through ExportHeight are Int32 and stored separately from the clip rectangle.
		/// </summary>
		[System.Runtime.InteropServices.DispId(46)]
		public virtual extern System.Int32 ExportLeft { get; set; }

		[System.Runtime.InteropServices.DispId(47)]
		public virtual extern System.Int32 ExportTop { get; set; }

		[System.Runtime.InteropServices.DispId(48)]
		public virtual extern System.Int32 ExportWidth { get; set; }

		[System.Runtime.InteropServices.DispId(49)]
		public virtual extern System.Int32 ExportHeight { get; set; }

		[System.Runtime.InteropServices.DispId(50)]
		public virtual extern System.Int32 ExportOptions { get; set; }

		/// <summary>
		/// ExportDC, hDC and hPal are declared as Int32, so handle values pass through as 32-bit
		/// integers.
		/// </summary>
		[System.Runtime.InteropServices.DispId(51)]
		public virtual extern System.Int32 ExportDC { get; set; }

		[System.Runtime.InteropServices.DispId(52)]
		public virtual extern System.Int32 hDC { get; set; }

		[System.Runtime.InteropServices.DispId(53)]
		public virtual extern System.Int32 hPal { get; set; }

		[System.Runtime.InteropServices.DispId(54)]
		public virtual extern C_DrawMode DrawMode { get; set; }

		[System.Runtime.InteropServices.DispId(55)]
		public virtual extern C_BackStyles BackStyle { get; set; }

		[System.Runtime.InteropServices.DispId(56), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 BackColor { get; set; }

		[System.Runtime.InteropServices.DispId(57)]
		public virtual extern C_LineStyle LineStyle { get; set; }

		[System.Runtime.InteropServices.DispId(58)]
		public virtual extern System.Single LineWidth { get; set; }

		[System.Runtime.InteropServices.DispId(59), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 LineColor { get; set; }

		[System.Runtime.InteropServices.DispId(60)]
		public virtual extern C_FillStyle FillStyle { get; set; }

		[System.Runtime.InteropServices.DispId(61), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 FillColor { get; set; }

		[System.Runtime.InteropServices.DispId(62)]
		public virtual extern stdole.StdPicture FillPattern { get; set; }

		/// <summary>
		/// FontOrient is a Single, so double angles need a cast before assignment.
		/// </summary>
		[System.Runtime.InteropServices.DispId(63)]
		public virtual extern System.Single FontOrient { get; set; }

		[System.Runtime.InteropServices.DispId(64)]
		public virtual extern System.Boolean FontBold { get; set; }

		[System.Runtime.InteropServices.DispId(65)]
		public virtual extern System.Boolean FontItalic { get; set; }

		[System.Runtime.InteropServices.DispId(66)]
		public virtual extern System.Boolean FontStrikethru { get; set; }

		[System.Runtime.InteropServices.DispId(67)]
		public virtual extern System.Boolean FontUnderline { get; set; }

		[System.Runtime.InteropServices.DispId(68)]
		public virtual extern System.Single FontSize { get; set; }

		[System.Runtime.InteropServices.DispId(69)]
		public virtual extern System.Single FontWidth { get; set; }

		/// <summary>
		/// FontName crosses as a string; FontCharSet at DISPID 172 is a separate Int16.
		/// </summary>
		[System.Runtime.InteropServices.DispId(70)]
		public virtual extern System.String FontName { get; set; }

		[System.Runtime.InteropServices.DispId(71), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 TextColor { get; set; }

		[System.Runtime.InteropServices.DispId(72)]
		public virtual extern C_TextStyle TextStyle { get; set; }

		[System.Runtime.InteropServices.DispId(73)]
		public virtual extern C_TextHAlign TextHAlign { get; set; }

		[System.Runtime.InteropServices.DispId(74)]
		public virtual extern C_TextVAlign TextVAlign { get; set; }

		[System.Runtime.InteropServices.DispId(75)]
		public virtual extern System.String Text { get; set; }

		/// <summary>
		/// Current is an Int32, the same width as the object handles that RemoveObject and
		/// CreateLink take.
		/// </summary>
		[System.Runtime.InteropServices.DispId(76)]
		public virtual extern System.Int32 Current { get; set; }

		[System.Runtime.InteropServices.DispId(77)]
		public virtual extern C_Action Action { get; set; }

		/// <summary>
		/// ObjNumber is an Int32 property at DISPID 78.
		/// </summary>
		[System.Runtime.InteropServices.DispId(78)]
		public virtual extern System.Int32 ObjNumber { get; set; }

		[System.Runtime.InteropServices.DispId(79)]
		public virtual extern System.String ObjTag { get; set; }

		[System.Runtime.InteropServices.DispId(80)]
		public virtual extern System.String ObjURL { get; set; }

		/// <summary>
		/// ObjType is an Int16, the same width as AddObject's ObjType parameter.
		/// </summary>
		[System.Runtime.InteropServices.DispId(81)]
		public virtual extern System.Int16 ObjType { get; set; }

		[System.Runtime.InteropServices.DispId(82)]
		public virtual extern System.Int16 ObjStatus { get; set; }

		[System.Runtime.InteropServices.DispId(83)]
		public virtual extern System.Boolean ObjVisible { get; set; }

		[System.Runtime.InteropServices.DispId(84)]
		public virtual extern System.Int16 ObjHotSpot { get; set; }

		[System.Runtime.InteropServices.DispId(85)]
		public virtual extern System.Boolean ObjSelected { get; set; }

		[System.Runtime.InteropServices.DispId(86)]
		public virtual extern System.Boolean ObjOpened { get; set; }

		[System.Runtime.InteropServices.DispId(87)]
		public virtual extern System.Single ObjRotation { get; set; }

		[System.Runtime.InteropServices.DispId(88)]
		public virtual extern C_ObjMove ObjMove { get; set; }

		/// <summary>
		/// ObjLeft, ObjTop, ObjRight and ObjBottom follow the same edge order as GetBounds and
		/// SetBounds.
		/// </summary>
		[System.Runtime.InteropServices.DispId(89)]
		public virtual extern System.Int32 ObjLeft { get; set; }

		[System.Runtime.InteropServices.DispId(90)]
		public virtual extern System.Int32 ObjTop { get; set; }

		[System.Runtime.InteropServices.DispId(91)]
		public virtual extern System.Int32 ObjRight { get; set; }

		[System.Runtime.InteropServices.DispId(92)]
		public virtual extern System.Int32 ObjBottom { get; set; }

		[System.Runtime.InteropServices.DispId(93)]
		public virtual extern C_GradientStyle GradientStyle { get; set; }

		[System.Runtime.InteropServices.DispId(94)]
		public virtual extern stdole.StdPicture BackPicture { get; set; }

		[System.Runtime.InteropServices.DispId(95)]
		public virtual extern C_BackPictureAlignment BackPictureAlignment { get; set; }

		[System.Runtime.InteropServices.DispId(96)]
		public virtual extern System.Boolean TransparentBackground { get; set; }

		[System.Runtime.InteropServices.DispId(97)]
		public virtual extern System.String WebTargetFrame { get; set; }

		[System.Runtime.InteropServices.DispId(98)]
		public virtual extern System.String WebURLBase { get; set; }

		[System.Runtime.InteropServices.DispId(135)]
		public virtual extern System.Int16 PictureTarget { get; set; }

		/// <summary>
		/// ObjTagsCount is an Int16, matching the Int16 nIndex of get_ObjTagsName and
		/// get_ObjTagsValue.
		/// </summary>
		[System.Runtime.InteropServices.DispId(136)]
		public virtual extern System.Int16 ObjTagsCount { get; set; }

		[System.Runtime.InteropServices.DispId(139)]
		public virtual extern System.Int32 LinkLabel { get; set; }

		[System.Runtime.InteropServices.DispId(145)]
		public virtual extern System.Int16 ObjShadow { get; set; }

		[System.Runtime.InteropServices.DispId(146), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 ObjShadowColor { get; set; }

		[System.Runtime.InteropServices.DispId(147)]
		public virtual extern System.Int32 ObjShadowOfsX { get; set; }

		[System.Runtime.InteropServices.DispId(148)]
		public virtual extern System.Int32 ObjShadowOfsY { get; set; }

		/// <summary>
		/// UndoLevels is an Int16, while Undo and Redo take their level as an optional VARIANT.
		/// </summary>
		[System.Runtime.InteropServices.DispId(149)]
		public virtual extern System.Int16 UndoLevels { get; set; }

		[System.Runtime.InteropServices.DispId(150)]
		public virtual extern System.Boolean UndoGrouping { get; set; }

		[System.Runtime.InteropServices.DispId(157)]
		public virtual extern C_Modification Modifications { get; set; }

		[System.Runtime.InteropServices.DispId(158)]
		public virtual extern System.Single DXFScaleFactor { get; set; }

		/// <summary>
		/// ObjLinkCount is an Int16, matching the Int16 index of get_ObjLinks.
		/// </summary>
		[System.Runtime.InteropServices.DispId(162)]
		public virtual extern System.Int16 ObjLinkCount { get; set; }

		[System.Runtime.InteropServices.DispId(168)]
		public virtual extern C_OLEDragMODE OLEDragMode { get; set; }

		[System.Runtime.InteropServices.DispId(169)]
		public virtual extern C_OLEDropMode OLEDropMode { get; set; }

		/// <summary>
		/// Typed as the MDrawPicture interface, so reads return an interface wrapper, not a plain
		/// value.
		/// </summary>
		[System.Runtime.InteropServices.DispId(170)]
		public virtual extern MDrawPicture MDPicture { get; set; }

		[System.Runtime.InteropServices.DispId(171)]
		public virtual extern System.String FileDescription { get; set; }

		[System.Runtime.InteropServices.DispId(172)]
		public virtual extern System.Int16 FontCharSet { get; set; }

		[System.Runtime.InteropServices.DispId(173)]
		public virtual extern System.Int32 ObjResolution { get; set; }

		[System.Runtime.InteropServices.DispId(174)]
		public virtual extern C_GridLine GridStyle { get; set; }

		[System.Runtime.InteropServices.DispId(175), System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
		public virtual extern System.UInt32 GridColor { get; set; }

		[System.Runtime.InteropServices.DispId(176)]
		public virtual extern System.Boolean ZoomCentering { get; set; }

		/// <summary>
		/// JPGQuality is an Int32; the setter accepts any value, so range checks are left to the
		/// control.
		/// </summary>
		[System.Runtime.InteropServices.DispId(177)]
		public virtual extern System.Int32 JPGQuality { get; set; }

		/// <summary>
		/// ZoomFactor is a Single, next to the Boolean ZoomCentering and the enum ScaleUnits.
		/// </summary>
		[System.Runtime.InteropServices.DispId(179)]
		public virtual extern System.Single ZoomFactor { get; set; }

		[System.Runtime.InteropServices.DispId(180)]
		public virtual extern C_ScaleUnits ScaleUnits { get; set; }

		/// <summary>
		/// UndoAvailable and RedoAvailable are Int16 values with both accessors declared.
		/// </summary>
		[System.Runtime.InteropServices.DispId(183)]
		public virtual extern System.Int16 UndoAvailable { get; set; }

		[System.Runtime.InteropServices.DispId(184)]
		public virtual extern System.Int16 RedoAvailable { get; set; }

		[System.Runtime.InteropServices.DispId(185)]
		public virtual extern stdole.StdPicture ObjPicture { get; set; }

		[System.Runtime.InteropServices.DispId(186)]
		public virtual extern C_HotKeys HotKeys { get; set; }

		[System.Runtime.InteropServices.DispId(187)]
		public virtual extern System.Boolean WarningForUnsupportedOperatingSystem { get; set; }

		/// <summary>
		/// DISPID -514 is the standard stock DISPID_ENABLED that containers use for the control's
		/// enabled state.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-514)]
		public virtual extern System.Boolean Enabled { get; set; }

		/// <summary>
		/// DISPID -515 is the stock DISPID_HWND; the window handle crosses as an Int32.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-515)]
		public virtual extern System.Int32 hWnd { get; set; }

		/// <summary>
		/// DISPID -520 is the stock DISPID_APPEARANCE, typed here by the C_Appearance enum.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-520)]
		public virtual extern C_Appearance Appearance { get; set; }

		/// <summary>
		/// DISPID -504 is the stock DISPID_BORDERSTYLE.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-504)]
		public virtual extern C_BorderStyle BorderStyle { get; set; }

		/// <summary>
		/// An indexed property at DISPID 121. It is declared after the properties even though its
		/// DISPID falls between RotatePicture and ClientToLogicX, and that placement is harmless
		/// because members are identified by DISPID, not by source order. The index is an Int32
		/// named hnd.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(121)]
		public virtual extern System.Int32 get_ObjCount(System.Int32 hnd);
		/// <summary>
		/// Writes ObjCount for the given hnd; p1 is the Int32 value and comes last, as in the other
		/// setters.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispId(121)]
		public virtual extern void set_ObjCount(System.Int32 hnd, System.Int32 p1);
	}
}
