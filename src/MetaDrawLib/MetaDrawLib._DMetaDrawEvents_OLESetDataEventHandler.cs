/*
 * Handler for OLESetData; the data object is passed by value as an interface pointer.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_OLESetDataEventHandler([MarshalAs(UnmanagedType.Interface)] MDDataObject data, short DataFormat);
}
