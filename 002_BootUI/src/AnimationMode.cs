/*
 * Animation choices for the Boot.UI controls: none, slide, or fade.
 */
namespace Boot.UI
{
	public enum AnimationMode
	{
		None,
		Slide,
		Fade
	}
}
