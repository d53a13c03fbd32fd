// Stand-in for StickyWindows (Blue.Windows.StickyWindow): RegisterExternalReferenceForm adds a form to
// the forms that sticky windows snap to. The program registers its main form and makes no sticky window.
using System.Collections.Generic;
using System.Windows.Forms;

namespace Blue.Windows
{
    public class StickyWindow
    {
        private static readonly List<Form> referenceForms = new List<Form>();

        public static void RegisterExternalReferenceForm(Form form)
        {
            if (!referenceForms.Contains(form))
            {
                referenceForms.Add(form);
                form.FormClosed += delegate { referenceForms.Remove(form); };
            }
        }
    }
}
