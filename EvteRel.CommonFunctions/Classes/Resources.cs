using System.Drawing;
using System.Reflection;
using System.Runtime.CompilerServices;

namespace EvteRel.CommonFunctions.Classes
{
    /// <summary>
    /// Functions shared by the EvteRel plug-ins.
    /// </summary>
    public class Resources
    {
        /// <summary>
        /// Gets an icon embedded in the calling plug-in's assembly, whose stream name is the
        /// assembly name plus ".Resources." plus the file name.
        /// </summary>
        /// <param name="name">name of the icon</param>
        /// <returns>Icon object of the requested icon</returns>
        [MethodImpl(MethodImplOptions.NoInlining)]
        public Icon GetEmbeddedIcon(string name)
        {
            Assembly assembly = Assembly.GetCallingAssembly();
            string streamName = assembly.GetName().Name + ".Resources." + name;
            using (var st = assembly.GetManifestResourceStream(streamName))
            {
                if (st == null) throw new System.Exception("GetEmbeddedIcon has no stream: " + streamName);
                return new Icon(st);
            }
        }
    }
}
