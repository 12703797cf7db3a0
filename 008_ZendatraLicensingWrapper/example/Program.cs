// Example: initialises the licensing wrapper and asks for each feature.
using System;
using Zendatra.LicensingWrapper;

static class Program
{
    /// <summary>
    /// Calls Initialize once, then asks about four features in a fixed order.
    /// </summary>
    static void Main()
    {
        Licensing.Initialize();
        Ask("Export", Licensing.ExportFeatureID);
        Ask("Print", Licensing.PrintFeatureID);
        Ask("Save", Licensing.SaveFeatureID);
        Ask("Synchronize", Licensing.SynchronizeFeatureID);
    }

    /// <summary>
    /// Prints one line per feature from the result of IsFeatureLicensed for its ID, for example
    /// "Print: not licensed".
    /// </summary>
    static void Ask(string name, ulong id)
    {
        Console.WriteLine("{0}: {1}", name, Licensing.IsFeatureLicensed(id) ? "licensed" : "not licensed");
    }
}
