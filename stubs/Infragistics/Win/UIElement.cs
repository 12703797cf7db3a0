// Stand-in for the Infragistics WinForms controls (no package is served).
// UIElement: a hit-test node; controls that offer hit tests derive their own element from it.
using System;
using System.Drawing;

namespace Infragistics.Win
{
    /// <summary>An element of a control's drawn surface, used for hit tests.</summary>
    public class UIElement
    {
        /// <summary>The innermost element at <paramref name="point"/> (client coordinates).</summary>
        public virtual UIElement ElementFromPoint(Point point) => this;

        /// <summary>The object of type <paramref name="type"/> that this element shows, or Nothing.</summary>
        public virtual object GetContext(Type type) => null;

        public virtual object GetContext(Type type, bool checkParentElementContexts) => GetContext(type);
    }
}
