using System;
using System.Windows.Forms;
using AxMSFlexGridWizard;

// A caller's use of the wrapper: create the control's host and call its methods. Without the
// ActiveX control itself each call throws the wrapper's InvalidActiveXStateException.
static class Program
{
    [STAThread]
    static int Main()
    {
        var wizard = new AxSubWizard();
        short index = 1;
        VBA.ErrObject error = null;
        var calls = new (string Name, Action Call)[]
        {
            ("IncompleteData", () => wizard.IncompleteData(ref index)),
            ("DisplayError", () => wizard.DisplayError(ref error)),
            ("DoSort", () => wizard.DoSort()),
        };
        foreach (var (name, call) in calls)
        {
            try
            {
                call();
                Console.WriteLine(name + ": done");
            }
            catch (AxHost.InvalidActiveXStateException e)
            {
                Console.WriteLine(name + ": " + e.GetType().FullName);
            }
        }
        return 0;
    }
}
