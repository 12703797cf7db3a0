// Stand-in for the Infragistics WinForms controls (no package is served).
// AboutBoxAltavo.Designer.vb imports this namespace and uses nothing from it; one type makes it exist.
namespace Infragistics.Win.Multicolumn
{
    /// <summary>Placeholder: the namespace is imported but none of its types is used.</summary>
    public static class MulticolumnStandIn
    {
    }
}
