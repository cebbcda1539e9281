/*
 * Handler for KeyUp; KeyCode is passed by reference and Shift by value.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
}
