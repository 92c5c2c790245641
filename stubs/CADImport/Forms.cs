// Stand-in for the CAD Import .NET control's dialogs (namespaces CADImport.CADImportForms and
// CADImport.Printing): plain forms holding what the host sets and reads on them. The control's
// registration and licence forms are here as types only; nothing opens them.
using System.Windows.Forms;
using CADImport.FaceModule;

namespace CADImport.CADImportForms
{
    /// <summary>The drawing's layers, in a list the host fills.</summary>
    public class LayerForm : Form
    {
        public LayerForm()
        {
            Text = "Layers";
            LayerList = new ItemList { Dock = DockStyle.Fill };
            Controls.Add(LayerList);
        }

        public ItemList LayerList { get; }
    }

    /// <summary>Where SHX fonts are looked for (paths separated by ';'); the stand-in draws texts in a system font.</summary>
    public class SHXForm : Form
    {
        public string SHXPaths { get; set; } = "";
    }

    public class OptionsForm : Form
    {
    }

    public class OpenFileFromWebForm : Form
    {
    }

    public class SetRasterSizeForm : Form
    {
    }

    public class RegForm : Form
    {
    }

    public class FloatLicForm : Form
    {
    }
}

namespace CADImport.Printing
{
    /// <summary>Printing of the image, with the layer form whose layers it prints.</summary>
    public class PrintingForm : Form
    {
        public CADImportForms.LayerForm LayerForm { get; set; }
        public CADImage Image { get; set; }
    }
}
