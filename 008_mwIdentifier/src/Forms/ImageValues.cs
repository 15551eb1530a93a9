/*
 * Declares a four-member column enum numbered 0 to 3 and a struct pairing an integer count with a
 * double value.
 */
using System.Windows.Forms;

namespace mwIdentifier.Forms
{
	internal enum Column
	{
		Value = 0,
		Count = 1,
		Ascending = 2,
		Descending = 3
	}

	internal struct GridValue
	{
		public int count;
		public double cellValue;
	}
}
