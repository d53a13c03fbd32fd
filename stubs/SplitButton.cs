// Stand-in for wyDay.Controls.SplitButton: the program only places these buttons and handles Click,
// so a plain button serves.
using System.Windows.Forms;

namespace wyDay.Controls
{
    public class SplitButton : Button { }
}
