/*
 * Handler signature for the Change event, carrying a short ChangeType code.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_ChangeEventHandler(short ChangeType);
}
