// Stand-in for the interop types of the MSFlexGridWizard ActiveX control (its type library) and
// of VBA's ErrObject, which can't be had here: there is no COM. Only the members the wrapper calls
// are written, and the control itself is not rebuilt.
namespace MSFlexGridWizard
{
    /// <summary>The control's own interface, which the wrapper calls.</summary>
    public interface _SubWizard
    {
        void IncompleteData(ref short nIndex);
        void DisplayError(ref VBA.ErrObject oError);
        void DoSort();
    }

    /// <summary>The control's event interface; it declares no events.</summary>
    public interface __SubWizard
    {
    }
}

namespace VBA
{
    /// <summary>VBA's error object, handed to DisplayError.</summary>
    public interface ErrObject
    {
    }
}
