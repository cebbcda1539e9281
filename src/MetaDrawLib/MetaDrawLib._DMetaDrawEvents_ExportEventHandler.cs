/*
 * Handler for Export; State is passed by reference, so the handler can write it back.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_ExportEventHandler(int ObjNum, ref short State);
}
