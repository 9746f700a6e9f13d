/*
 * Layout positions for tabs: top, bottom, left, or right.
 */
namespace Boot.UI
{
	public enum TabsLayout
	{
		Top,
		Bottom,
		Left,
		Right
	}
}
