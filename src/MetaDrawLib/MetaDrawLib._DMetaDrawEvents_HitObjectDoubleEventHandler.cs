/*
 * Handler signature for HitObjectDouble, receiving the X and Y of the hit.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_HitObjectDoubleEventHandler(int X, int Y);
}
