/*
 * Lets a Windows Forms form host an ActiveX control identified by a fixed CLSID, and passes three
 * method calls through to that control's COM interface. The AxHost base calls AttachInterfaces to
 * fetch the interface into ocx, then CreateSink to connect an event sink object through a
 * connection point; DetachSink later disconnects it. Each pass-through method throws
 * InvalidActiveXStateException while ocx is still null.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using VBA;
namespace AxMSFlexGridWizard
{
    [System.Windows.Forms.AxHost.ClsidAttribute("{bec6191b-e6c4-11d1-be7d-c63815000000}")]
    [DesignTimeVisible(true)]
    public class AxSubWizard : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Set only by AttachInterfaces; it stays null until the control is created, or if the cast
        /// there fails.
        /// </summary>
        private MSFlexGridWizard._SubWizard ocx;
        private AxSubWizardEventMulticaster eventMulticaster;
        /// <summary>
        /// Handle to the connection-point link made in CreateSink, which DetachSink uses to
        /// disconnect it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// The base class gets the same CLSID as the attribute and uses it to create the control.
        /// </summary>
        public AxSubWizard() : 
                base("bec6191b-e6c4-11d1-be7d-c63815000000")
        {
        }
        
        public virtual void IncompleteData(ref short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IncompleteData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // nIndex is passed by reference, so the control may change the caller's value.
            ocx.IncompleteData(ref nIndex);
        }
        
        public virtual void DisplayError(ref VBA.ErrObject oError)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayError", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DisplayError(ref oError);
        }
        
        public virtual void DoSort()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoSort", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DoSort();
        }
         
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxSubWizardEventMulticaster(this);
                // Registers the sink for the __SubWizard event interface on the control; any
                // failure is swallowed, so the control then runs without an event sink.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(MSFlexGridWizard.__SubWizard));
            }
            catch (System.Exception)
            {
            }
        }
        
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink failed, cookie is still null, and the resulting exception is
                // swallowed here.
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        
        protected override void AttachInterfaces()
        {
            try
            {
                // A failed cast is swallowed, so ocx stays null and each pass-through method
                // throws.
                this.ocx = ((MSFlexGridWizard._SubWizard)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
    }
    
    /// <summary>
    /// ClassInterfaceType.None exposes to COM only the implemented __SubWizard interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxSubWizardEventMulticaster : MSFlexGridWizard.__SubWizard
    {
        
        /// <summary>
        /// The hosting control this sink was created for.
        /// </summary>
        private AxSubWizard parent;
        
        public AxSubWizardEventMulticaster(AxSubWizard parent)
        {
            this.parent = parent;
        }
        
    }
}
