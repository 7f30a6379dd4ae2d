// Stand-in for Visual Basic PowerPacks' Printing.PrintForm: a component holding the print settings a
// form's designer sets. The program never calls it to print, so it has no Print method.
using System.ComponentModel;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks.Printing
{
    public class PrintForm : Component
    {
        public PrintForm(IContainer container)
        {
            if (container != null)
                container.Add(this);
        }

        public string DocumentName { get; set; }

        public Form Form { get; set; }

        public PrintAction PrintAction { get; set; }

        public PrinterSettings PrinterSettings { get; set; }

        public string PrintFileName { get; set; }
    }
}

namespace Microsoft.VisualBasic.PowerPacks.Vs
{
    // Named only by an Imports line of the program; nothing in it is used.
    internal static class Unused
    {
    }
}
