/*
 * Delegate type for handlers taking a sender and SimpleTabDrawItemEventArgs.
 */
namespace Boot.UI
{
	public delegate void SimpleTabDrawItemEventHandler(object sender, SimpleTabDrawItemEventArgs e);
}
