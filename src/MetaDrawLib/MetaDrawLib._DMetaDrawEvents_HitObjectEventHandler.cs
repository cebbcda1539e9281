/*
 * Handler signature for HitObject, receiving the X and Y of the hit.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_HitObjectEventHandler(int X, int Y);
}
