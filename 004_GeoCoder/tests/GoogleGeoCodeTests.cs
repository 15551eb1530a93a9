/*
 * Tests GoogleGeoCode end to end against a local HTTP geocoding service that
 * GeocodeService.Program.Start runs on a free port, answering from a temporary tab-separated
 * gazetteer file. The constructor writes the gazetteer, starts the listener and redirects the
 * GServiceUri setting to it. Dispose closes the listener and deletes the file. xUnit builds a new
 * instance for each test, so every test gets its own port and file.
 */
namespace GeoCoder.Tests{

	using System;
	using System.Globalization;
	using System.IO;
	using System.Net;
	using System.Net.Sockets;
	using System.Threading;
	using Xunit;

	// Each test runs against the geocoding stand-in, started here on a free port with its own gazetteer.
	public class GoogleGeoCodeTests : IDisposable
	{
		/// <summary>
		/// GetTempFileName creates an empty file, which the constructor overwrites. In each
		/// gazetteer line the last column is longitude, latitude, altitude, so -1.2544,51.7527,0
		/// becomes latitude 51.7527 and longitude -1.2544.
		/// </summary>
		string gazetteer = Path.GetTempFileName();
		HttpListener service;

		public GoogleGeoCodeTests()
		{
			File.WriteAllLines(gazetteer, new string[] {
				"6\tGB\tEngland\tOxfordshire\tOxford\tHigh Street\tOX1 4AP\t-1.2544,51.7527,0",
				"5\tGB\tEngland\tKent\tSevenoaks\tHigh Street\tTN13 1HX\t0.1903,51.2716,0",
				"8\tUS\tCA\tSanta Clara\tMountain View\tCastro Street\t94041\t-122.0781,37.3894,0",
				"7\tCH\tZürich\tZürich\tZürich\tBahnhofstrasse\t8001\t8.5390,47.3717,0" });
			// Binding to port 0 lets the system choose a free port. The probe is stopped right
			// away so that the service can bind that port.
			TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
			probe.Start();
			int port = ((IPEndPoint)probe.LocalEndpoint).Port;
			probe.Stop();
			service = GeocodeService.Program.Start(port, gazetteer);
			// The setting ends in the query parameter, so the coder asks the local service rather
			// than the one configured by default.
			Properties.Settings.Default["GServiceUri"] = "http://127.0.0.1:" + port + "/maps/geo?q=";
		}

		public void Dispose()
		{
			service.Close();
			File.Delete(gazetteer);
		}

		static location[] geocode(string address)
		{
			GoogleGeoCode coder = new GoogleGeoCode();
			coder.setAddress(address);
			return coder.geoCodeAddress();
		}

		[Fact]
		public void TwoMatchesComeBackAsTwoLocations()
		{
			location[] found = geocode("High Street, England");

			Assert.Equal(2, found.Length);
			// Matches come back in gazetteer order, and the expected values follow the fields
			// helper's order.
			Assert.Equal(new object[] { 6, "GB", "England", "Oxfordshire", "Oxford", "High Street", "OX1 4AP", 51.7527, -1.2544 },
				fields(found[0]));
			Assert.Equal(new object[] { 5, "GB", "England", "Kent", "Sevenoaks", "High Street", "TN13 1HX", 51.2716, 0.1903 },
				fields(found[1]));
		}

		static object[] fields(location local)
		{
			// The order is the same as the location indexer's, which the last test checks.
			return new object[] { local.accuracy, local.country, local.adminArea, local.subAdminArea, local.localName,
				local.thoroughFare, local.postalCode, local.latitude, local.longitude };
		}

		[Fact]
		public void AmpersandUmlautAndDecimalCommaLeaveAddressAndReplyWhole()
		{
			CultureInfo culture = Thread.CurrentThread.CurrentCulture;
			// de-DE writes decimals with a comma. The Zürich check shows that 47.3717 still parses
			// correctly under this culture.
			Thread.CurrentThread.CurrentCulture = new CultureInfo("de-DE");
			try
			{
				// The single Oxford match shows that the ampersand stayed part of the address.
				Assert.Equal("Oxford", Assert.Single(geocode("High Street & Oxford")).localName);
				Assert.Equal(new object[] { 7, "CH", "Zürich", "Zürich", "Zürich", "Bahnhofstrasse", "8001", 47.3717, 8.539 },
					fields(Assert.Single(geocode("Bahnhofstrasse Zürich"))));
			}
			finally
			{
				// Restored in finally so that later tests on this thread run in the original
				// culture.
				Thread.CurrentThread.CurrentCulture = culture;
			}
		}

		[Fact]
		public void StatusAbove200IsTheAccuracyOfOneEntry()
		{
			location[] found = geocode("Nowhere Lane");

			Assert.Single(found);
			// No gazetteer line matches, so the service's 602 status comes back as the accuracy of
			// the one entry.
			Assert.Equal(602, found[0].accuracy);
		}

		[Fact]
		public void NoReplyGivesOneEntryWithAccuracyMinusOne()
		{
			// With the listener closed, the request gets no reply at all.
			service.Close();

			location[] found = geocode("High Street");

			Assert.Single(found);
			Assert.Equal(-1, found[0].accuracy);
		}

		[Fact]
		public void IndexerSetAndGetAgreeWithFieldNames()
		{
			location local = new location();
			object[] values = { 7, "US", "CA", "Santa Clara", "Mountain View", "Castro Street", "94041", 37.3894, -122.0781 };
			for(int i=0; i<local.count(); i++)
				local[i] = values[i];

			// These field names do not match the property names for subAdmin, street, lat and
			// long.
			string[] names = { "accuracy", "country", "adminArea", "subAdmin", "localName", "street", "postalCode", "lat", "long" };
			Assert.Equal(values.Length, local.count());
			for(int i=0; i<local.count(); i++)
			{
				Assert.Equal(names[i], local.get_FieldName(i));
				Assert.Equal(values[i], local[i]);
			}
			Assert.Equal(values, fields(local));
		}
	}
}
