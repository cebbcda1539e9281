using System.Runtime.InteropServices;

namespace MetaDrawLib
{
	/// <summary>
	/// The event side of the MetaDraw coclass. Its events are reached through AxMetaDraw's sink, so
	/// it declares none.
	/// </summary>
	[ComVisible(false)]
	public interface _DMetaDrawEvents_Event
	{
	}
}
