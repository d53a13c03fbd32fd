// Stand-in for ComponentFactory.Krypton.Toolkit: KryptonContextMenuItems, a component the main form
// creates and never uses further.
using System.ComponentModel;

namespace ComponentFactory.Krypton.Toolkit
{
    public class KryptonContextMenuItems : Component { }
}
