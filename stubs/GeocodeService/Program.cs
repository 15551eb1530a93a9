// Stands in for the web geocoding service that 004_GeoCoder's GoogleGeoCode.geoCodeAddress asks
// (?q=<address>&output=xml&key=<key>). It listens on 127.0.0.1 and answers from its own gazetteer
// file (geocode-gazetteer.txt): every place whose address words hold all the words of q is one
// Placemark. Status 601 when q is empty, 602 when nothing matches, else 200. The key is not checked.
namespace GeocodeService{

	using System;
	using System.IO;
	using System.Net;
	using System.Text;
	using System.Threading;
	using System.Xml;

	public class Program
	{
		static readonly string[] partNames = { "CountryNameCode", "AdministrativeAreaName", "SubAdministrativeAreaName",
			"LocalityName", "ThoroughfareName", "PostalCodeNumber" };

		static void Main(string[] args)
		{
			int port = args.Length > 0 ? Convert.ToInt32(args[0]) : 8604;
			Start(port, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "geocode-gazetteer.txt"));
			Console.WriteLine("Geocoding stand-in at http://127.0.0.1:" + port + "/");
			Thread.Sleep(Timeout.Infinite);
		}

		/// <summary>
		/// Starts answering on http://127.0.0.1:port/ from the gazetteer file; Close the listener to stop.
		/// </summary>
		public static HttpListener Start(int port, string gazetteerFile)
		{
			string[] lines = File.ReadAllLines(gazetteerFile);
			HttpListener listener = new HttpListener();
			listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
			listener.Start();
			Thread loop = new Thread(delegate()
			{
				while(listener.IsListening)
				{
					HttpListenerContext context;
					try { context = listener.GetContext(); }
					catch { return; }
					byte[] reply = Encoding.UTF8.GetBytes(answer(context.Request.QueryString["q"], lines));
					context.Response.ContentType = "text/xml";
					context.Response.OutputStream.Write(reply, 0, reply.Length);
					context.Response.Close();
				}
			});
			loop.IsBackground = true;
			loop.Start();
			return listener;
		}

		static string answer(string address, string[] gazetteer)
		{
			string[] wanted = words(address ?? "");
			StringBuilder placemarks = new StringBuilder();
			XmlWriterSettings settings = new XmlWriterSettings();
			settings.ConformanceLevel = ConformanceLevel.Fragment;
			using(XmlWriter xml = XmlWriter.Create(placemarks, settings))
			{
				foreach(string line in gazetteer)
				{
					if(line.Trim() == "" || line.StartsWith("#"))
						continue;
					string[] fields = line.Split('\t');
					if(wanted.Length == 0 || !Array.TrueForAll(wanted, w => Array.IndexOf(words(string.Join(" ", fields, 1, 6)), w) >= 0))
						continue;
					xml.WriteStartElement("Placemark");
					xml.WriteAttributeString("Accuracy", fields[0]);
					for(int i = 0; i < partNames.Length; i++)
						xml.WriteElementString(partNames[i], fields[i + 1]);
					xml.WriteElementString("coordinates", fields[7]);
					xml.WriteEndElement();
				}
			}
			string code = wanted.Length == 0 ? "601" : placemarks.Length == 0 ? "602" : "200";
			return "<Response><Status><code>" + code + "</code></Status>" + placemarks + "</Response>";
		}

		static string[] words(string text)
		{
			return text.ToLowerInvariant().Split(new char[] { ' ', ',', '.', ';', '&', '\t' }, StringSplitOptions.RemoveEmptyEntries);
		}
	}
}
