// Stand-in for the Infragistics WinForms controls (no package is served).
namespace Infragistics.Win.UltraWinMaskedEdit
{
    /// <summary>Which characters of a masked value are kept.</summary>
    public enum MaskMode { Raw = 0, IncludeLiterals, IncludePromptChars, IncludeBoth, IncludeLiteralsWithPadding }
}
