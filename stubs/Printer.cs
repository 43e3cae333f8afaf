// Stand-in for the PowerPacks VB6 compatibility Printer, which can't be had here. It holds the one
// member that Code Master 2 reads: the name of the machine's default printer.
using System.Drawing.Printing;

namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
{
    public class Printer
    {
        // Empty when the machine has no printer.
        public string DeviceName
        {
            get
            {
                var settings = new PrinterSettings();
                return settings.IsValid ? settings.PrinterName : "";
            }
        }
    }
}
