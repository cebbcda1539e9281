/*
 * Parameterless handler signature for the Click event; ComVisible false hides it from COM.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_ClickEventHandler();
}
