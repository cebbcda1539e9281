/*
 * Handler for OLEGiveFeedback; DefaultCursors is a bool passed by reference back to the caller.
 */
using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	[ComVisible(false)]
	public delegate void _DMetaDrawEvents_OLEGiveFeedbackEventHandler(int Effect, ref bool DefaultCursors);
}
