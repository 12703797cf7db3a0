/*
 * Forwards both calls to native exports through Platform Invoke: Initialize runs InitDLL, and
 * IsFeatureLicensed hands the identifier to IsFeatureValid unchanged and returns its result.
 */
using System.Runtime.InteropServices;

namespace Zendatra.LicensingWrapper
{
    public sealed class Licensing
    {
        public static readonly ulong ExportFeatureID = 14746401944459815;
        public static readonly ulong PrintFeatureID = 66555998935741102;
        public static readonly ulong SaveFeatureID = 22803609851240448;
        public static readonly ulong SynchronizeFeatureID = 2660553195442655;

        [DllImport("DLLSample.dll", CharSet = CharSet.Ansi, CallingConvention = CallingConvention.Cdecl)]
        extern static void InitDLL();
        public static void Initialize()
        {
            InitDLL();
        }

        /// <summary>
        /// Without a MarshalAs attribute, the bool return is marshalled as a four-byte Win32 BOOL,
        /// so any nonzero native value reads as true.
        /// </summary>
        [DllImport("DLLSample.dll", CharSet = CharSet.Ansi, CallingConvention = CallingConvention.Cdecl)]
        extern static bool IsFeatureValid(ulong featureID);
        public static bool IsFeatureLicensed(ulong input)
        {
            return IsFeatureValid(input);
        }
    }
}
