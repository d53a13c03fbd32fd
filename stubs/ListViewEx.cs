// Stand-in for ListViewEx (ListViewEx.ListViewEx): the program uses only ListView members of it.
using System.Windows.Forms;

namespace ListViewEx
{
    public class ListViewEx : ListView { }
}
