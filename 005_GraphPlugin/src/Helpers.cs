/*
 * Loads icons embedded as manifest resources in the executing assembly. It looks each one up under
 * the assembly's simple name plus ".Resources" and the given file name, and the assembly and that
 * prefix are captured once, at construction.
 */
using System.Reflection;
using System.Windows.Forms;
using System.Drawing;

namespace GraphPlugin
{
  public class Helpers
  {
    private readonly Assembly _assembly;
    private readonly string _namespace;

    public Helpers()
    {
      _assembly = System.Reflection.Assembly.GetExecutingAssembly();
      _namespace = _assembly.GetName().Name + ".Resources";
    }

  /// <summary>
  /// Gets the embedded icon in this assembly
  /// </summary>
  /// <param name="name">name of the icon</param>
  /// <returns>Icon object of the requested icon</returns>
  public Icon GetEmbeddedIcon(string name)
  {
    try
    {
      Icon image = null;
      string streamName = _namespace + "." + name;
      var st = _assembly.GetManifestResourceStream(streamName );
      if (st != null)
      {
        image = new Icon(st);
        st.Close();
      }
      else
        throw (new System.Exception("GetEmbeddedIcon has no stream: " + streamName));
      return image;
    }
    catch (System.Exception ex)
    {
      // The error is shown in a message box and then rethrown, so the caller still sees the
      // failure.
      System.Windows.Forms.MessageBox.Show("ERROR in GetEmbeddedIcon: " + ex.ToString());
      throw ex;
    }
  }

 }
}
