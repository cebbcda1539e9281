/*
 * Handler for DropFile; FName arrives as a BSTR and FIndex is passed by reference.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_DropFileEventHandler(int X, int Y, [MarshalAs(UnmanagedType.BStr)] string FName, ref short FIndex);
}
