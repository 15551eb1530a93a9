/*
 * Holds two coordinate pairs as four public integer fields, with no ordering enforced.
 */
namespace mwIdentifier
{
	public struct Bounds
	{
		public int x1, y1, x2, y2;
	}
}
