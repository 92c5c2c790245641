// Stand-in for the CheckComboBox control library (no NuGet package): a ComboBox whose drop-down is a
// CheckedListBox. The text shows the checked items joined by ValueSeparator; DropDownClosed is raised
// when the checked list closes. Only the members DevizD uses.
using System;
using System.Windows.Forms;

namespace CheckComboBox
{
    /// <summary>An item of the list: the text shown and the value it stands for.</summary>
    public class CCBoxItem
    {
        public CCBoxItem() { }
        public CCBoxItem(string name, int val) { Name = name; Value = val; }
        public string Name { get; set; }
        public int Value { get; set; }
        public override string ToString() { return Name; }
    }

    public class CheckedComboBox : ComboBox
    {
        private readonly CheckedListBox _list = new CheckedListBox();
        private readonly ToolStripDropDown _dropDown = new ToolStripDropDown();

        public CheckedComboBox()
        {
            _list.BorderStyle = BorderStyle.None;
            _list.ItemCheck += (s, e) => BeginInvoke((MethodInvoker)UpdateText);
            var host = new ToolStripControlHost(_list) { Margin = Padding.Empty, Padding = Padding.Empty, AutoSize = false };
            _dropDown.Padding = Padding.Empty;
            _dropDown.Items.Add(host);
            _dropDown.Closed += (s, e) => { UpdateText(); OnDropDownClosed(EventArgs.Empty); };
        }

        public string ValueSeparator { get; set; } = ", ";

        public bool CheckOnClick
        {
            get { return _list.CheckOnClick; }
            set { _list.CheckOnClick = value; }
        }

        /// <summary>The items of the checked list (Add(item, isChecked) checks as it adds).</summary>
        public new CheckedListBox.ObjectCollection Items { get { return _list.Items; } }

        public CheckedListBox.CheckedItemCollection CheckedItems { get { return _list.CheckedItems; } }

        protected override void OnDropDown(EventArgs e)
        {
            base.OnDropDown(e);
            _list.DisplayMember = DisplayMember;
            var host = (ToolStripControlHost)_dropDown.Items[0];
            host.Size = new System.Drawing.Size(Width, Math.Max(_list.ItemHeight * Math.Min(Math.Max(_list.Items.Count, 1), 12) + 4, 20));
            _list.Size = host.Size;
            BeginInvoke((MethodInvoker)(() => { DroppedDown = false; _dropDown.Show(this, 0, Height); }));
        }

        // The checked list raises DropDownClosed itself, once it closes.
        protected override void OnDropDownClosed(EventArgs e)
        {
            if (_dropDown.Visible) return;
            base.OnDropDownClosed(e);
        }

        private void UpdateText()
        {
            var parts = new string[_list.CheckedItems.Count];
            for (int i = 0; i < parts.Length; i++) parts[i] = _list.GetItemText(_list.CheckedItems[i]);
            Text = string.Join(ValueSeparator, parts);
        }
    }
}
