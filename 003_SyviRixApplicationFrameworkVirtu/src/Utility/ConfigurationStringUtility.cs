/*
 * Turns a configuration string into a dictionary of parameters whose names ignore case. For
 * example, "provider=FILE;rootPath=C:\data" gives provider → FILE and rootPath → C:\data.
 */
using System;

namespace SyviRix.ApplicationFramework.VirtualStorage.Utility
{
    #region ConfigurationStringUtility


    internal static class ConfigurationStringUtility
    {
        private static readonly char[] PARAMETERS_SEPARATORS = new char[] { ';' };
        private static readonly char[] NAME_VALUE_SEPARATORS = new char[] { '=' };

        internal static ConfigurationParameters Parse(string configurationString)
        {
            ConfigurationParameters retVal = new ConfigurationParameters();
            // Empty segments from a doubled or trailing ';' are skipped below. Nothing is trimmed,
            // so " rootPath" keeps its leading space and will not match rootPath.
            string[] nameValueCouples = configurationString.Split(PARAMETERS_SEPARATORS);

            foreach (string coupleEntry in nameValueCouples)
            {
                if (coupleEntry != String.Empty)
                {
                    // Splitting into at most two parts keeps any further '=' inside the value. An
                    // entry with no '=' maps to an empty string.
                    string[] parts = coupleEntry.Split(NAME_VALUE_SEPARATORS, 2);
                    string key = parts[0];
                    string value = (parts.Length == 1) ? String.Empty : parts[1];

                    // Add throws ArgumentException on a repeated key, including one that differs
                    // only in case.
                    retVal.Add(key, value);
                }
            }

            return retVal;
        }
    }

    #endregion ConfigurationStringUtility
}
