/*
 * Geocodes a free-text address by sending an HTTP request to a configured geocoding URL, then
 * turns the XML reply into an array of location records. GoogleGeoCode reads an API key from
 * google.key beside the assembly when it is constructed. A caller then calls setAddress before
 * geoCodeAddress. geoCodeAddress builds the query, contactGoogle fetches and parses the XML, and
 * xmlToLocal with keyWordFinder fills one location per Placemark element. location exposes its
 * nine fields through an integer indexer that pairs with count and get_FieldName.
 */
namespace GeoCoder{

	using System;
    using System.Windows.Forms;
	using System.Text;
	using System.Net;
	using System.Xml;
	using System.IO;
	using System.Globalization;

	internal class GoogleGeoCode
	{
		#region Global Variables

		private string m_APIkey;
		private string m_address;
		private string keyPath;
		#endregion
		#region Methods

		public GoogleGeoCode()
		{
			// Removing the assembly file name from its full path leaves the folder, ending in a
			// separator, where google.key is looked for.
			keyPath = this.GetType().Assembly.Location.Replace("GeoCoder.dll", "");
			 // If the key file is absent, m_APIkey stays null and the query ends with an empty
			 // key.
			 if(System.IO.File.Exists(keyPath+"google.key"))
			 {
				
				 System.IO.StreamReader file = new StreamReader(keyPath+"google.key");
				// Only the first line of the key file is used.
				string temp =file.ReadLine();
				 m_APIkey = temp;
				 file.Close();
			 }
			 
		}

		public void setAddress(string address)
		{
			
			
			m_address=address;
		}

		public location[] geoCodeAddress()
		{
			
				string GServiceUri = Properties.Settings.Default.GServiceUri;

				// A null address is sent as an empty query; escaping keeps spaces and ampersands
				// in the address from breaking the URL.
				GServiceUri +=Uri.EscapeDataString(m_address ?? "") + "&output=xml&key=" + m_APIkey;
				 XmlDocument xmlDoc = contactGoogle(GServiceUri); 
				 // A network or XML load failure comes back as one location with accuracy -1, so
				 // callers cannot tell it apart by array length alone.
				 if (xmlDoc==null)
				 {
					 location[] failLocal = new location[1];
					 failLocal[0] = new location();
					 failLocal[0].accuracy=-1;
					 return failLocal;
				 }
				int replyCode= Convert.ToInt32(xmlDoc.GetElementsByTagName("code")[0].InnerText);
				// Status codes above 200 are returned the same way, with the code itself in
				// accuracy; for example a reply code of 602 gives one location whose accuracy is
				// 602.
				if(replyCode>200)
				{
					//some error has occured
					location[] bugLocal = new location[1];
					bugLocal[0] = new location();
					bugLocal[0].accuracy=replyCode;
					return bugLocal;
				}
				 
				return xmlToLocal(xmlDoc);//generic function
			
			
		}

		private location[] xmlToLocal(XmlDocument coordXML)
		{
				// Each Placemark element becomes one location; if there are no Placemarks, the
				// result is an empty array rather than null.
				XmlNodeList listNode = coordXML.GetElementsByTagName("Placemark");
				location[] tempLoc = new location[listNode.Count];
				for(int z=0; z<listNode.Count;z++)
				{
					tempLoc[z] = new location();
					keyWordFinder(ref tempLoc[z],listNode[z]);
				}

				
			return tempLoc;
			

		}

		private void keyWordFinder(ref location local ,XmlNode myNode)
		{
			// An Accuracy attribute is picked up on every node visited, not only on the Placemark,
			// so a deeper attribute overwrites an earlier one.
			if(myNode.Attributes!=null)
			{
				foreach(XmlAttribute origAttribute in myNode.Attributes)
				{
					switch(origAttribute.Name)
					{
						case "Accuracy":
							local.accuracy=Convert.ToInt32(origAttribute.InnerText);
							break;
					}
				}
			}
			// Only the node names listed below are read. Any other node is searched through its
			// children, but a matched node's children are not searched, and later matches
			// overwrite earlier fields.
			switch(Convert.ToString(myNode.Name))
			{
				case "CountryNameCode":
					local.country = myNode.InnerText;
					break;
				case "AdministrativeAreaName":
					local.adminArea = myNode.InnerText;
					break;
				case "SubAdministrativeAreaName":
					local.subAdminArea = myNode.InnerText;
					break;
				case "LocalityName":
					local.localName = myNode.InnerText;
					break;
				case "ThoroughfareName":
					local.thoroughFare = myNode.InnerText;
					break;
				case "PostalCodeNumber":
					local.postalCode = myNode.InnerText;
					break;
				case "coordinates":
					// The text must hold at least two commas, with longitude first and latitude
					// second. For "12.5,41.9,0", longitude is 12.5 and latitude is 41.9. The
					// invariant culture makes the dot the decimal separator on every machine.
					string temp = myNode.InnerText;
					local.longitude=Convert.ToDouble(temp.Substring(0,temp.IndexOf(",")), CultureInfo.InvariantCulture);
					temp = temp.Substring(temp.IndexOf(",")+1);
					local.latitude=Convert.ToDouble(temp.Substring(0,temp.IndexOf(",")), CultureInfo.InvariantCulture);
        			break;
				default:
					if(myNode.HasChildNodes)
					{
						foreach(XmlNode location in myNode.ChildNodes)
						{
							keyWordFinder(ref local,location);
						}
					}
					break;
			}
		}

		private XmlDocument contactGoogle(String webSiteString)
		{
			// Any exception during the request or parsing is swallowed and turned into null, which
			// geoCodeAddress reports as accuracy -1.
			try
			{
				
				WebRequest myReq;
				HttpWebResponse httpWResp;

				// Create a 'WebRequest' object with the specified url. 
				myReq = WebRequest.Create(webSiteString);

				// Send the 'WebRequest' and wait for response.
				httpWResp = (HttpWebResponse)myReq.GetResponse();

				// Obtain a 'Stream' object associated with the response object.
				Stream ReceiveStream = httpWResp.GetResponseStream();

				// The reply is decoded as UTF-8 whatever charset the server declares.
				Encoding encode = System.Text.Encoding.UTF8;
				StreamReader readStream = new StreamReader( ReceiveStream, encode );

				// define a place to put the Xml document
				XmlDocument InfoDoc = new XmlDocument();

				// Load the document into the 'XmlDocument' object.
				InfoDoc.Load(readStream);

				// close everything
				readStream.Close();
				ReceiveStream.Close();
				httpWResp.Close();
				
				// return XMLDocument
				return InfoDoc;
			} 
			catch
			{
				
				return null;
			}
			
		}
		
		private bool validateReply(string serviceReply)
		{
			switch(serviceReply)
			{
				case "200":
					return true;
				case "400":
					MessageBox.Show("A directions request could not be successfully parsed.", @"Error Geocoding Address");
					return false;
				case "500":
					MessageBox.Show("A geocoding or directions request could not be successfully processed, yet the exact reason for the failure is not known.", @"Error Geocoding Address");
					return false;
				case "601":
					MessageBox.Show("No address was entered to be geocoded.", @"Error Geocoding Address");
					return false;
				case "602":
					MessageBox.Show("No address was entered to be geocoded.", @"Error Geocoding Address");
					return false;
						
					

				default:
					return false;
					
			}
		}
		#endregion
	}
	public class location
	{
		public int accuracy = -1;
		public string country ="";
		public string adminArea ="";
		public string subAdminArea ="";
		public string localName ="";
		public string thoroughFare = "";
		public string postalCode ="";
		public double latitude;
		public double longitude;


		/// <summary>
		/// Indices 0 to 8 map to the fields in declaration order. A get outside that range returns
		/// null and a set is ignored. Setters cast directly, so a boxed value of the wrong type,
		/// such as an int for index 7, throws InvalidCastException.
		/// </summary>
		public object this[int index]
		{
			get
			{
				switch(index)
				{
					case 0:
						return accuracy;
					case 1:
						return country;
					case 2:
						return adminArea;
					case 3:
						return subAdminArea;
					case 4:
						return localName;
					case 5:
						return thoroughFare;
					case 6:
						return postalCode;
					case 7:
						return latitude;
					case 8:
						return longitude;
					default:
						return null;	
				}
			}
			set
			{
				switch(index)
				{
					case 0:
						accuracy=(int)value;
						break;
					case 1:
						country=(string)value;
						break;
					case 2:
						adminArea=(string)value;
						break;
					case 3:
						subAdminArea=(string)value;
						break;
					case 4:
						localName=(string)value;
						break;
					case 5:
						thoroughFare=(string)value;
						break;
					case 6:
						postalCode=(string)value;
						break;
					case 7:
						latitude=(double)value;
						break;
					case 8:
						longitude=(double)value;
						break;
                    default:
                        break;
				}
			}
		}

		public int count()
		{
			// Must match the number of indexer cases so that loops from 0 to count() - 1 visit
			// every field.
			return 9;
		}

		/// <summary>
		/// The labels follow the indexer's order but differ from some field names, for example
		/// "street" for thoroughFare and "long" for longitude.
		/// </summary>
		public string get_FieldName(int index)
		{
			switch(index)
			{
				case 0:
					return "accuracy";
				case 1:
					return "country";
				case 2:
					return "adminArea";
				case 3:
					return "subAdmin";
				case 4:
					return "localName";
				case 5:
					return "street";
				case 6:
					return "postalCode";
				case 7:
					return "lat";
				case 8:
					return "long";
				default:
					return null;

			}
		}
	}


}//end namespace
