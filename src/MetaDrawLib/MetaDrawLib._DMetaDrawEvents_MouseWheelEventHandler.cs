/*
 * Handler for MouseWheel carrying the button, the shift state, the wheel Delta, and X and Y as
 * pixel positions.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_MouseWheelEventHandler(short Button, short Shift, short Delta, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
}
