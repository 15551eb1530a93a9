namespace GeoCoderExample{

	using System;
	using GeoCoder;

	// Geocodes the address on the command line and prints each location field by field.
	class Program
	{
		static void Main(string[] args)
		{
			GoogleGeoCode coder = new GoogleGeoCode();
			coder.setAddress(string.Join(" ", args));
			foreach(location local in coder.geoCodeAddress())
			{
				for(int i=0; i<local.count(); i++)
				{
					Console.WriteLine(local.get_FieldName(i) + "\t" + local[i]);
				}
				Console.WriteLine();
			}
		}
	}
}
