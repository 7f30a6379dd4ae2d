// Stand-in for AxAcroPDFLib.AxAcroPDF, the Adobe Reader control. A PDF renderer can't be had
// here: the control shows the address of the document it is given in src.
using System.Windows.Forms;

namespace AxAcroPDFLib
{
    public class AxAcroPDF : Label
    {
        string source;

        /// <summary>The address of the PDF document to show.</summary>
        public string src
        {
            get { return source; }
            set { source = value; Text = value; }
        }
    }
}
