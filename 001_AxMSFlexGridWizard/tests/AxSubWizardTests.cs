/*
 * Checks that an AxSubWizard with no ActiveX control behind it throws InvalidActiveXStateException
 * from each of its three methods.
 */
using System.Windows.Forms;
using AxMSFlexGridWizard;
using Xunit;

public class AxSubWizardTests
{
    [Fact]
    public void Without_the_control_every_method_throws_the_wrappers_own_error()
    {
        var wizard = new AxSubWizard();
        short index = 3;
        VBA.ErrObject error = null;
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => wizard.IncompleteData(ref index));
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => wizard.DisplayError(ref error));
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => wizard.DoSort());
        // A failed call must leave the ref argument at its starting value, 3.
        Assert.Equal(3, index);
    }
}
