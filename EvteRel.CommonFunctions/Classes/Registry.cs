/*
 * Keeps string settings in the current user's registry, one key per form name. ReadSetting opens
 * the key read-only and gives back defaultValue when the key or the value is missing.
 * WriteSettings creates the key when needed.
 */
namespace EvteRel.CommonFunctions.Classes
{
    /// <summary>
    /// Settings of the EvteRel plug-ins, kept in the current user's registry under
    /// Software\EvteRel\[form name].
    /// </summary>
    public static class Registry
    {
        private const string _rootKey = @"Software\EvteRel\";

        public static string ReadSetting(string form, string key, string defaultValue)
        {
            using (Microsoft.Win32.RegistryKey regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(_rootKey + form))
            {
                if (regKey == null) return defaultValue;
                // A value stored as a non-string type, such as a DWORD, makes this cast throw.
                return (string)regKey.GetValue(key, defaultValue);
            }
        }

        public static void WriteSettings(string form, string key, string value)
        {
            using (Microsoft.Win32.RegistryKey regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(_rootKey + form))
            {
                regKey.SetValue(key, value);
            }
        }
    }
}
