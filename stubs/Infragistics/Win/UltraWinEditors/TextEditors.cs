// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.UltraWinEditors: text, check, combo and picture editors on the plain WinForms controls.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    /// <summary>A text editor; it is itself the EmbeddableTextBox that has the focus while editing.</summary>
    public class UltraTextEditor : EmbeddableTextBox, ISupportInitialize
    {
        private readonly AppearanceHost _appearance;

        public UltraTextEditor() { _appearance = new AppearanceHost(this); }

        public Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }

        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

        /// <summary>True while the editor is its form's active control (also while another window of the program is active).</summary>
        public bool IsInEditMode => Focused || (GetContainerControl() as IContainerControl)?.ActiveControl == this;

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A check box.</summary>
    public class UltraCheckEditor : CheckBox, ISupportInitialize
    {
        private readonly AppearanceHost _appearance;

        public UltraCheckEditor() { _appearance = new AppearanceHost(this); }

        public new Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>
    /// An editable combo box whose drop-down lists the items of its DataSource (any list);
    /// DataBind fills it again from the list and keeps the typed text.
    /// </summary>
    public class UltraComboEditor : ComboBox, ISupportInitialize
    {
        private object _dataSource;

        /// <summary>Raised when the text or the chosen item changes.</summary>
        public event EventHandler ValueChanged;

        public new AutoCompleteMode AutoCompleteMode { get; set; }

        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

        public new object DataSource
        {
            get => _dataSource;
            set
            {
                _dataSource = value;
                DataBind();
            }
        }

        public void DataBind()
        {
            string text = Text;
            BeginUpdate();
            try
            {
                Items.Clear();
                if (_dataSource is IEnumerable list && !(_dataSource is string))
                    foreach (object item in list) Items.Add(item);
            }
            finally
            {
                EndUpdate();
            }
            if (Text != text) Text = text;
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            ValueChanged?.Invoke(this, EventArgs.Empty);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A picture box whose Image may be any image object (or Nothing).</summary>
    public class UltraPictureBox : PictureBox
    {
        private object _image;

        public UltraPictureBox() { SizeMode = PictureBoxSizeMode.CenterImage; }

        public new object Image
        {
            get => _image;
            set
            {
                _image = value;
                base.Image = value as Image ?? (value as Icon)?.ToBitmap();
            }
        }

        public Appearance Appearance { get; set; } = new Appearance();

        public Color BorderShadowColor { get; set; }
    }
}
