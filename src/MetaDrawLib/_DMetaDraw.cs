/*
 * Declares the managed view of a COM drawing control's dispatch interface, so .NET code can call
 * its methods and properties late-bound. Each call goes through IDispatch::Invoke using the
 * member's DispId. The DispIds and parameter types decide what reaches the control; member names
 * and order do not. Indexed properties, which C# cannot declare, appear as get_/set_ method pairs
 * that share one DispId. Plain properties follow with their own ids. No state is held here: every
 * value lives in the COM object behind the interface.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace MetaDrawLib
{


	/// <summary>
	/// A caller needs an instance obtained from the COM object whose dispinterface has this Guid.
	/// Casting any other object to this interface fails at QueryInterface with an
	/// InvalidCastException. The TypeLibType flags are metadata only and do not change how calls
	/// are made.
	/// </summary>
	[Guid("644d8001-3033-a583-ad61-00403333ec93"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	public interface _DMetaDraw
	{
		/// <summary>
		/// Every member here has MethodImplOptions.InternalCall with MethodCodeType.Runtime, so
		/// none has a managed body; the runtime's COM interop layer performs the call. DispId 99 is
		/// what binds Clear: renaming the method is harmless, but changing the number would invoke
		/// a different member or fail.
		/// </summary>
		[DispId(99), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		void Clear();

		/// <summary>
		/// AddObject takes four explicit edges by value, while AddObjectDefault takes only the
		/// type. ObjType crosses as a 16-bit short, so values outside -32768..32767 cannot be
		/// expressed.
		/// </summary>
		[DispId(100), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void AddObject(short ObjType, int Left, int Top, int Right, int Bottom);

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(101)]
		void AddObjectDefault(short ObjType);

		/// <summary>
		/// RemoveObject identifies its target by an int handle value, not by an object reference.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(102)]
		void RemoveObject(int OBJHANDLE);

		/// <summary>
		/// GetBounds returns its four results by writing through the ref parameters, so the caller
		/// must pass variables. SetBounds takes the same four edges by value. Both end with
		/// crdType, which is passed on unchanged.
		/// </summary>
		[DispId(103), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void GetBounds(ref int Left, ref int Top, ref int Right, ref int Bottom, short crdType);

		[DispId(104), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		void SetBounds(int Left, int Top, int Right, int Bottom, short crdType);

		/// <summary>
		/// CreateLink identifies both ends by int handle values and takes the link type as a short.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(105)]
		void CreateLink(int Object1, int Object2, short LinkType);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(106)]
		void SetLinkPoint(short nIdx, int X, int Y, short crdType);

		/// <summary>
		/// GetParams receives a single int by reference, so passing ref to an array element exposes
		/// only that one element, not the array. GetParamsEx (DispId 140) exchanges a VARIANT in
		/// both directions instead, and a VARIANT can carry an array.
		/// </summary>
		[DispId(107), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetParams(int parFirst, int parNum, ref int parArr, short crdType);

		/// <summary>
		/// parArr is marshaled as a VARIANT through the standard object-to-VARIANT rules. For
		/// example, an int[] passed here becomes a SAFEARRAY of 4-byte integers.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(108)]
		int SetParams(int parFirst, int parNum, [MarshalAs(UnmanagedType.Struct)] object parArr, short crdType);

		/// <summary>
		/// Both offsets are passed by reference, so after the call the caller's variables hold
		/// whatever values the control wrote back. The short return value is the control's own
		/// result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(109)]
		short MoveObjects(ref int ofsX, ref int ofsY, short crdType);

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(110)]
		void RotateObjects(int X, int Y, float fAngle, short crdType);

		[DispId(111), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		short WebGoBack();

		[DispId(112), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		short WebGoForward();

		/// <summary>
		/// TargetFrame and HLNF are required VARIANT arguments here, not optional, so a C# caller
		/// must supply both. A null object marshals as an empty VARIANT.
		/// </summary>
		[DispId(113), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		short WebNavigate([MarshalAs(UnmanagedType.BStr)] [In] string URL, [MarshalAs(UnmanagedType.Struct)] [In] object TargetFrame, [In] [MarshalAs(UnmanagedType.Struct)] object HLNF);

		/// <summary>
		/// File names cross as BSTRs; a null string marshals as a null BSTR.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(114)]
		short LoadData([MarshalAs(UnmanagedType.BStr)] [In] string szFlName);

		[DispId(115), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		short SaveData([MarshalAs(UnmanagedType.BStr)] [In] string szFlName);

		/// <summary>
		/// varTagVal crosses as a VARIANT, so the value to match may be any type the marshaler can
		/// convert. nOptions is a plain int.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(116)]
		int FindObjectTags([MarshalAs(UnmanagedType.BStr)] [In] string szTagName, [In] [MarshalAs(UnmanagedType.Struct)] object varTagVal, int nOptions);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(117)]
		short ObjectsHitTest(int posX, int posY, short crdType);

		/// <summary>
		/// PicSrc is [Optional]. A C# caller may omit it, and the compiler then passes
		/// Type.Missing, which the marshaler turns into the "parameter not found" VARIANT so the
		/// control sees the argument as absent. PicDst on PasteFromClipboard follows the same rule.
		/// </summary>
		[DispId(118), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		short CopyToClipboard(short ClBrdMask, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object PicSrc);

		[DispId(119), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		short PasteFromClipboard(short ClBrdMask, [Optional, MarshalAs(UnmanagedType.Struct), In] object PicDst);

		[DispId(120), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		void RotatePicture(short nFlags);

		/// <summary>
		/// SpecialName get_/set_ methods sharing a DispId, like these two with 122, are the read
		/// and write halves of one indexed property. Call get_ClientToLogicX(i) to read and
		/// set_ClientToLogicX(i, v) to write, with the index first and the new value last.
		/// </summary>
		[SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(122)]
		int get_ClientToLogicX(int index);

		[PreserveSig, SpecialName, DispId(122), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_ClientToLogicX(int index, [In] int p1);

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(123), SpecialName]
		int get_ClientToLogicY(int index);

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(123), SpecialName]
		void set_ClientToLogicY(int index, [In] int p1);

		[PreserveSig, SpecialName, DispId(124), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int get_LogicToClientX(int index);

		[SpecialName, PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(124)]
		void set_LogicToClientX(int index, [In] int p1);

		[PreserveSig, DispId(125), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName]
		int get_LogicToClientY(int index);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, PreserveSig, DispId(125)]
		void set_LogicToClientY(int index, [In] int p1);

		/// <summary>
		/// LinkStyle through LinkObject (DispIds 126 to 130) are indexed by a short. LinkWidth and
		/// LinkLength values cross as single-precision floats.
		/// </summary>
		[SpecialName, DispId(126), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		short get_LinkStyle(short nIndex);

		[DispId(126), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName]
		void set_LinkStyle(short nIndex, [In] short p1);

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(127), SpecialName]
		float get_LinkWidth(short nIndex);

		[PreserveSig, DispId(127), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName]
		void set_LinkWidth(short nIndex, [In] float p1);

		[PreserveSig, SpecialName, DispId(128), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		float get_LinkLength(short nIndex);

		[PreserveSig, DispId(128), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName]
		void set_LinkLength(short nIndex, [In] float p1);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, SpecialName, DispId(129)]
		short get_LinkFlags(short nIndex);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(129), PreserveSig, SpecialName]
		void set_LinkFlags(short nIndex, [In] short p1);

		[PreserveSig, SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(130)]
		int get_LinkObject(short nIndex);

		[DispId(130), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, SpecialName]
		void set_LinkObject(short nIndex, [In] int p1);

		/// <summary>
		/// ObjTags is indexed by a tag name rather than a number, and its value crosses as a
		/// VARIANT. get_ObjTags therefore returns a boxed object that the caller must test or cast,
		/// and set_ObjTags accepts any value the marshaler can convert.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(131), SpecialName]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_ObjTags([MarshalAs(UnmanagedType.BStr)] [In] string TagName);

		[DispId(131), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, SpecialName]
		void set_ObjTags([MarshalAs(UnmanagedType.BStr)] [In] string TagName, [In, MarshalAs(UnmanagedType.Struct)] object p1);

		/// <summary>
		/// ClientWidth (132) and ClientHeight (133) declare only get_ methods, so they cannot be
		/// written through this interface. Their optional nArea follows the same omitted-argument
		/// rule as PicSrc.
		/// </summary>
		[DispId(132), PreserveSig, SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		float get_ClientWidth([MarshalAs(UnmanagedType.Struct), In, Optional] object nArea);

		[PreserveSig, SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(133)]
		float get_ClientHeight([In, MarshalAs(UnmanagedType.Struct), Optional] object nArea);

		/// <summary>
		/// OLE_COLOR values are carried in a uint. ComAliasName only records the COM type, and no
		/// conversion to a managed color happens on this interface.
		/// </summary>
		[PreserveSig, DispId(134), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint ChooseColor([ComAliasName("stdole.OLE_COLOR"), In] uint clDefColor);

		/// <summary>
		/// ObjTagsName (137) and ObjTagsValue (138) expose tags by a short position index,
		/// alongside the name-keyed ObjTags. ObjTagsCount (136) is declared below as a plain
		/// property.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(137), PreserveSig]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_ObjTagsName(short nIndex);

		[DispId(137), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName]
		void set_ObjTagsName(short nIndex, [MarshalAs(UnmanagedType.BStr), In] string p1);

		[PreserveSig, DispId(138), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_ObjTagsValue(short nIndex);

		[DispId(138), SpecialName, PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_ObjTagsValue(short nIndex, [In, MarshalAs(UnmanagedType.Struct)] object p1);

		/// <summary>
		/// parArr is an [In][Out] ref VARIANT: the caller's value goes in, and whatever the control
		/// stores there replaces the caller's variable on return. Pass a variable whose contents
		/// may be overwritten.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(140)]
		int GetParamsEx(int parFirst, int parNum, [MarshalAs(UnmanagedType.Struct)] [In] [Out] ref object parArr, short crdType);

		/// <summary>
		/// ArrangeObjects takes eight required arguments before the optional nParam. Omitting
		/// nParam sends the absent-argument marker described above.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(141)]
		int ArrangeObjects(int OBJHANDLE, int Left, int Top, int Right, int Bottom, int MinX, int MinY, short Mode, [MarshalAs(UnmanagedType.Struct), Optional, In] object nParam);

		/// <summary>
		/// ColorReduction, NoiseReduction and Vectorize each take a picture as an interface
		/// reference and return a StdPicture reference as their result.
		/// </summary>
		[DispId(142), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		[return: MarshalAs(UnmanagedType.Interface)]
		StdPicture ColorReduction([In] [MarshalAs(UnmanagedType.Interface)] StdPicture pPicture, int nNumColors);

		[PreserveSig, DispId(143), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StdPicture NoiseReduction([MarshalAs(UnmanagedType.Interface), In] StdPicture pPicture, int nXNoise, int nYNoise);

		[DispId(144), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StdPicture Vectorize([MarshalAs(UnmanagedType.Interface), In] StdPicture pPicture, int nMinPointSize);

		/// <summary>
		/// Undo and Redo take an optional level as a VARIANT. When it is omitted, the
		/// absent-argument marker is sent.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(151)]
		short Undo([MarshalAs(UnmanagedType.Struct), Optional, In] object nLevel);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(152)]
		short Redo([MarshalAs(UnmanagedType.Struct), In, Optional] object nLevel);

		[PreserveSig, DispId(153), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int EmbeddedControls([MarshalAs(UnmanagedType.Struct), In, Optional] object nOptions);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(154)]
		int ObjectsInRect(int X1, int Y1, int X2, int Y2, short crdType);

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(155)]
		int ObjectsOverlappedBy(int hndObj, short nOptions);

		[DispId(156), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int ChangeLogicalCoords(int PicLeft, int PicTop, int PicWidth, int PicHeight, short crdType);

		/// <summary>
		/// vtVar is a VARIANT, so it can carry a string, an array or an object reference.
		/// SavePicture (160) mirrors this with an in/out ref VARIANT, so the result is written back
		/// into the caller's variable.
		/// </summary>
		[DispId(159), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int LoadPicture([MarshalAs(UnmanagedType.Struct), In] object vtVar, short nPicDst, [Optional, In, MarshalAs(UnmanagedType.Struct)] object nPicType);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(160)]
		void SavePicture([MarshalAs(UnmanagedType.Struct), In, Out] ref object vtVar, short nPicDst, [In, Optional, MarshalAs(UnmanagedType.Struct)] object nPicType);

		[PreserveSig, DispId(161), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int RMArrangeObjects(int nFlags);

		/// <summary>
		/// ObjLinks (163) is an indexed property with a short index and int values. ObjLinkCount
		/// (162) is declared below as a plain property.
		/// </summary>
		[DispId(163), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName]
		int get_ObjLinks(short nIndex);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig, DispId(163), SpecialName]
		void set_ObjLinks(short nIndex, [In] int p1);

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(164)]
		short ObjectHitMarker(int posX, int posY, short crdType);

		[DispId(165), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		float GetGrayScaleValue(int X1, int Y1, int X2, int Y2, short crdType);

		/// <summary>
		/// LinkSymbolColor is an indexed OLE_COLOR property. MarkerColor (178) is indexed by the
		/// C_MarkerType enum instead of a number.
		/// </summary>
		[PreserveSig, DispId(166), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_LinkSymbolColor(short nIndex);

		[SpecialName, PreserveSig, DispId(166), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_LinkSymbolColor(short nIndex, [ComAliasName("stdole.OLE_COLOR")] [In] uint p1);

		[DispId(167), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void OLEDrag();

		[PreserveSig, SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(178)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_MarkerColor(C_MarkerType type);

		[SpecialName, DispId(178), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), PreserveSig]
		void set_MarkerColor(C_MarkerType type, [ComAliasName("stdole.OLE_COLOR")] [In] uint p1);

		/// <summary>
		/// The result comes back as a BSTR, marshaled to a managed string.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(181)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string CreateImageMap([MarshalAs(UnmanagedType.BStr), In] string strMapName, [In, MarshalAs(UnmanagedType.Struct), Optional] object nPicSrc);

		[PreserveSig, DispId(182), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int ReadImageMap([MarshalAs(UnmanagedType.Struct), In] object varSource, [MarshalAs(UnmanagedType.Struct), In] object varMapType, [Optional, In, MarshalAs(UnmanagedType.Struct)] object nPicDst);

		/// <summary>
		/// -550 and -552 are the standard OLE DISPIDs for Refresh and AboutBox, so hosts that call
		/// these stock members by number reach them here.
		/// </summary>
		[PreserveSig, DispId(-550), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Refresh();

		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-552)]
		void AboutBox();

		/// <summary>
		/// Properties: each is one DispId for its get and put halves. OLE_COLOR values cross as uint and
		/// pictures as stdole.StdPicture; the wrapper converts both to the Forms types.
		/// </summary>
		[DispId(1)]
		int Version { get; set; }

		/// <summary>
		/// Properties typed StdPicture cross as COM object references, not as copied image data.
		/// </summary>
		[DispId(2)]
		StdPicture Picture { get; set; }

		[DispId(3)]
		StdPicture PictureClip { get; set; }

		[DispId(4)]
		StdPicture PictureImage { get; set; }

		[DispId(5)]
		C_PictureType PictureType { get; set; }

		[DispId(6)]
		bool PictureChanged { get; set; }

		[DispId(7)]
		float PicXOfs { get; set; }

		[DispId(8)]
		float PicYOfs { get; set; }

		[DispId(9)]
		float PicXSize { get; set; }

		[DispId(10)]
		float PicYSize { get; set; }

		[DispId(11)]
		int PicLeft { get; set; }

		[DispId(12)]
		int PicTop { get; set; }

		[DispId(13)]
		int PicWidth { get; set; }

		[DispId(14)]
		int PicHeight { get; set; }

		[DispId(15)]
		float OrigWidth { get; set; }

		[DispId(16)]
		float OrigHeight { get; set; }

		[DispId(17)]
		int PictureOptions { get; set; }

		[DispId(18)]
		short HitSensitivity { get; set; }

		[DispId(19), ComAliasName("stdole.OLE_COLOR")]
		uint PicBackColor { get; set; }

		[DispId(20), ComAliasName("stdole.OLE_COLOR")]
		uint PicBorderColor { get; set; }

		[DispId(21)]
		C_ScrollBars ScrollBars { get; set; }

		[DispId(22)]
		bool ScrollCheck { get; set; }

		[DispId(23)]
		C_ScrollMouse ScrollMouse { get; set; }

		[DispId(24)]
		bool ScrollKeyboard { get; set; }

		[DispId(25)]
		C_GridStyle GridShow { get; set; }

		[DispId(26)]
		bool GridAlign { get; set; }

		[DispId(27)]
		int GridWidth { get; set; }

		[DispId(28)]
		int GridHeight { get; set; }

		[DispId(29)]
		float MarkerSize { get; set; }

		[DispId(30)]
		StdPicture MouseCursor { get; set; }

		[DispId(31)]
		C_MousePointer MousePointer { get; set; }

		[DispId(32)]
		C_AutoScale AutoScale { get; set; }

		[DispId(33)]
		C_DropMode DropMode { get; set; }

		[DispId(34)]
		C_EditMode EditMode { get; set; }

		[DispId(35)]
		int EditFlags { get; set; }

		[DispId(36)]
		int EventMask { get; set; }

		[DispId(37)]
		bool HotSpots { get; set; }

		[DispId(38)]
		bool Redraw { get; set; }

		[DispId(39)]
		C_Repaint Repaint { get; set; }

		[DispId(40)]
		C_OpenDraw OpenDraw { get; set; }

		[DispId(41)]
		bool ShowInvisible { get; set; }

		[DispId(42)]
		float ClipLeft { get; set; }

		[DispId(43)]
		float ClipTop { get; set; }

		[DispId(44)]
		float ClipWidth { get; set; }

		[DispId(45)]
		float ClipHeight { get; set; }

		[DispId(46)]
		int ExportLeft { get; set; }

		[DispId(47)]
		int ExportTop { get; set; }

		[DispId(48)]
		int ExportWidth { get; set; }

		[DispId(49)]
		int ExportHeight { get; set; }

		[DispId(50)]
		int ExportOptions { get; set; }

		[DispId(51)]
		int ExportDC { get; set; }

		[DispId(52)]
		int hDC { get; set; }

		[DispId(53)]
		int hPal { get; set; }

		[DispId(54)]
		C_DrawMode DrawMode { get; set; }

		[DispId(55)]
		C_BackStyles BackStyle { get; set; }

		[DispId(56), ComAliasName("stdole.OLE_COLOR")]
		uint BackColor { get; set; }

		[DispId(57)]
		C_LineStyle LineStyle { get; set; }

		[DispId(58)]
		float LineWidth { get; set; }

		[DispId(59), ComAliasName("stdole.OLE_COLOR")]
		uint LineColor { get; set; }

		[DispId(60)]
		C_FillStyle FillStyle { get; set; }

		[DispId(61), ComAliasName("stdole.OLE_COLOR")]
		uint FillColor { get; set; }

		[DispId(62)]
		StdPicture FillPattern { get; set; }

		[DispId(63)]
		float FontOrient { get; set; }

		[DispId(64)]
		bool FontBold { get; set; }

		[DispId(65)]
		bool FontItalic { get; set; }

		[DispId(66)]
		bool FontStrikethru { get; set; }

		[DispId(67)]
		bool FontUnderline { get; set; }

		[DispId(68)]
		float FontSize { get; set; }

		[DispId(69)]
		float FontWidth { get; set; }

		/// <summary>
		/// String properties such as FontName, Text and ObjTag cross as BSTRs.
		/// </summary>
		[DispId(70)]
		string FontName { get; set; }

		[DispId(71), ComAliasName("stdole.OLE_COLOR")]
		uint TextColor { get; set; }

		[DispId(72)]
		C_TextStyle TextStyle { get; set; }

		[DispId(73)]
		C_TextHAlign TextHAlign { get; set; }

		[DispId(74)]
		C_TextVAlign TextVAlign { get; set; }

		[DispId(75)]
		string Text { get; set; }

		[DispId(76)]
		int Current { get; set; }

		[DispId(77)]
		C_Action Action { get; set; }

		[DispId(78)]
		int ObjNumber { get; set; }

		[DispId(79)]
		string ObjTag { get; set; }

		[DispId(80)]
		string ObjURL { get; set; }

		[DispId(81)]
		short ObjType { get; set; }

		[DispId(82)]
		short ObjStatus { get; set; }

		[DispId(83)]
		bool ObjVisible { get; set; }

		[DispId(84)]
		short ObjHotSpot { get; set; }

		[DispId(85)]
		bool ObjSelected { get; set; }

		[DispId(86)]
		bool ObjOpened { get; set; }

		[DispId(87)]
		float ObjRotation { get; set; }

		[DispId(88)]
		C_ObjMove ObjMove { get; set; }

		[DispId(89)]
		int ObjLeft { get; set; }

		[DispId(90)]
		int ObjTop { get; set; }

		[DispId(91)]
		int ObjRight { get; set; }

		[DispId(92)]
		int ObjBottom { get; set; }

		[DispId(93)]
		C_GradientStyle GradientStyle { get; set; }

		[DispId(94)]
		StdPicture BackPicture { get; set; }

		[DispId(95)]
		C_BackPictureAlignment BackPictureAlignment { get; set; }

		[DispId(96)]
		bool TransparentBackground { get; set; }

		[DispId(97)]
		string WebTargetFrame { get; set; }

		[DispId(98)]
		string WebURLBase { get; set; }

		[DispId(135)]
		short PictureTarget { get; set; }

		[DispId(136)]
		short ObjTagsCount { get; set; }

		[DispId(139)]
		int LinkLabel { get; set; }

		[DispId(145)]
		short ObjShadow { get; set; }

		[DispId(146), ComAliasName("stdole.OLE_COLOR")]
		uint ObjShadowColor { get; set; }

		[DispId(147)]
		int ObjShadowOfsX { get; set; }

		[DispId(148)]
		int ObjShadowOfsY { get; set; }

		[DispId(149)]
		short UndoLevels { get; set; }

		[DispId(150)]
		bool UndoGrouping { get; set; }

		[DispId(157)]
		C_Modification Modifications { get; set; }

		[DispId(158)]
		float DXFScaleFactor { get; set; }

		[DispId(162)]
		short ObjLinkCount { get; set; }

		[DispId(168)]
		C_OLEDragMODE OLEDragMode { get; set; }

		[DispId(169)]
		C_OLEDropMode OLEDropMode { get; set; }

		[DispId(170)]
		MDrawPicture MDPicture { get; set; }

		[DispId(171)]
		string FileDescription { get; set; }

		[DispId(172)]
		short FontCharSet { get; set; }

		[DispId(173)]
		int ObjResolution { get; set; }

		[DispId(174)]
		C_GridLine GridStyle { get; set; }

		[DispId(175), ComAliasName("stdole.OLE_COLOR")]
		uint GridColor { get; set; }

		[DispId(176)]
		bool ZoomCentering { get; set; }

		[DispId(177)]
		int JPGQuality { get; set; }

		[DispId(179)]
		float ZoomFactor { get; set; }

		[DispId(180)]
		C_ScaleUnits ScaleUnits { get; set; }

		[DispId(183)]
		short UndoAvailable { get; set; }

		[DispId(184)]
		short RedoAvailable { get; set; }

		[DispId(185)]
		StdPicture ObjPicture { get; set; }

		[DispId(186)]
		C_HotKeys HotKeys { get; set; }

		[DispId(187)]
		bool WarningForUnsupportedOperatingSystem { get; set; }

		/// <summary>
		/// The negative DispIds from here on are the standard OLE stock property ids: -514 Enabled,
		/// -515 hWnd, -520 Appearance and -504 BorderStyle. Hosts address these stock properties by
		/// those numbers.
		/// </summary>
		[DispId(-514)]
		bool Enabled { get; set; }

		[DispId(-515)]
		int hWnd { get; set; }

		[DispId(-520)]
		C_Appearance Appearance { get; set; }

		[DispId(-504)]
		C_BorderStyle BorderStyle { get; set; }

		/// <summary>
		/// get_ObjCount and set_ObjCount share DispId 121 as the halves of an indexed property
		/// keyed by an int. Their place at the end of the interface does not matter, because calls
		/// bind by DispId, not by position.
		/// </summary>
		[PreserveSig, SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(121)]
		int get_ObjCount(int hnd);

		[PreserveSig, SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(121)]
		void set_ObjCount(int hnd, [In] int p1);
	}
}
