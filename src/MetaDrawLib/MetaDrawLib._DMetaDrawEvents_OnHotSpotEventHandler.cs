/*
 * Handler for OnHotSpot with X, Y and a State value passed by reference.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_OnHotSpotEventHandler(int X, int Y, ref short State);
}
