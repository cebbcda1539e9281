/*
 * Handler for KeyPress; KeyAscii is passed by reference, so a handler can change it.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_KeyPressEventHandler(ref short KeyAscii);
}
