/*
 * After Licensing.Initialize, checks that IsFeatureLicensed returns false for the export, print,
 * save and synchronize feature IDs.
 */
using Xunit;
using Zendatra.LicensingWrapper;

public class LicensingTests
{
    [Fact]
    public void EveryFeatureIsRefusedAfterInitialize()
    {
        Licensing.Initialize();
        foreach (var id in new[] { Licensing.ExportFeatureID, Licensing.PrintFeatureID, Licensing.SaveFeatureID, Licensing.SynchronizeFeatureID })
            Assert.False(Licensing.IsFeatureLicensed(id));
    }
}
