using System.Reflection;
using System.Runtime.CompilerServices;

namespace EvteRel.CommonFunctions.Classes
{
    /// <summary>
    /// Information taken from the attributes of the calling plug-in's assembly.
    /// </summary>
    public static class AssemblyInformation
    {
        /// <summary>
        /// Without inlining, GetCallingAssembly reports the plug-in that called this method rather
        /// than that plug-in's own caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.NoInlining)]
        public static string ProductCopyright()
        {
            Assembly currentAssembly = Assembly.GetCallingAssembly();
            var attributes = currentAssembly.GetCustomAttributes(typeof(AssemblyCopyrightAttribute), false);
            if (attributes.Length > 0)
            {
                var activeAttribute = (AssemblyCopyrightAttribute)attributes[0];
                return activeAttribute.Copyright;
            }
            return "";
        }
    }
}
