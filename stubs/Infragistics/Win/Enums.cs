// Stand-in for the Infragistics WinForms controls (no package is served).
// The Infragistics.Win enums that the project's files name.
namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default = 0, True = 1, False = 2 }

    public enum HAlign { Default = 0, Left, Center, Right }

    public enum VAlign { Default = 0, Top, Middle, Bottom }

    public enum AutoCompleteMode { Default = 0, None, Append, Suggest, SuggestAppend }

    public enum ButtonDisplayStyle { Always = 0, OnMouseEnter, OnMouseHover, OnFocus, Never }

    public enum DropDownStyle { Default = 0, DropDown, DropDownList }

    public enum EmbeddableElementDisplayStyle { Default = 0, Standard, Office2000, OfficeXP, Office2003, VisualStudio2005, Office2007, WindowsVista }

    public enum GradientAlignment { Default = 0, Element, Client, Form, Container }

    public enum GradientStyle { Default = 0, None, Vertical, Horizontal, BackwardDiagonal, ForwardDiagonal, Elliptical, Rectangular, Circular, VerticalBump, HorizontalBump, GlassTop37, GlassTop50 }

    public enum HeaderStyle { Default = 0, Standard, WindowsXPCommand, XPThemed }

    /// <summary>Office 2007 colour schemes; the program stores the value as an Integer (default 1 = Blue).</summary>
    public enum Office2007ColorScheme { Default = 0, Blue = 1, Black = 2, Silver = 3 }

    public enum TextTrimming { Default = 0, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }

    public enum ToolTipImage { Default = 0, None, Info, Warning, Error, Custom }

    public enum ToolTipTextStyle { Default = 0, Raw, Formatted }

    public enum UIElementBorderStyle { Default = 0, None, Solid, Dashed, Dotted, Inset, InsetSoft, Raised, RaisedSoft, Etched, Rounded1, Rounded1Etched, Rounded4, Rounded4Thick, TwoColor, WindowsVista }

    public enum ValueListSortStyle { None = 0, Ascending, Descending }
}
