/*
 * Tab rendering styles: normal or gradient.
 */
namespace Boot.UI
{
	public enum TabDrawMode
	{
		Normal,
		Gradient,
	}
}
