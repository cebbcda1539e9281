/*
 * Handler for OLECompleteDrag; Effect is passed by reference, so the handler can update it.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_OLECompleteDragEventHandler(ref int Effect);
}
