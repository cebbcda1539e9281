/*
 * Parameterless handler signature for the DblClick event, hidden from COM by ComVisible false.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_DblClickEventHandler();
}
