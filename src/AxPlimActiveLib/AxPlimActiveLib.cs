namespace AxPlimActiveLib
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    using PlimActiveLib;

    /// <summary>
    /// This class contains all the event sink variables and event handler
    /// delegates for the PlimActive ActiveX control.
    /// </summary>
    public class AxPlimActiveEventMulticaster : _DPlimActiveEvents
    {
        /// <summary>
        /// Owning wrapper, kept so the sink is tied to the control that created it.
        /// </summary>
        private AxPlimActive parent;
        
        /// <summary>
        /// Built only in CreateSink and passed as the object that receives _DPlimActiveEvents
        /// callbacks.
        /// </summary>
        public AxPlimActiveEventMulticaster(AxPlimActive parent)
        {
            this.parent = parent;
        }
    }

    /// <summary>
    /// This class wraps the PlimActive ActiveX control and provides access to its
    /// properties, events, and methods.
    /// </summary>
    [
        AxHost.Clsid("{acec7f49-a022-4a58-bdbe-fa77556cf628}"),
        DesignTimeVisible(true)
    ]
    public class AxPlimActive : AxHost
    {
        /// <summary>
        /// Stays null until AttachInterfaces succeeds, and again if its cast fails. Every method
        /// wrapper below checks it first.
        /// </summary>
        private _DPlimActive ocx = null;

        /// <summary>
        /// Created once per sink; it must exist before the cookie that connects it.
        /// </summary>
        private AxPlimActiveEventMulticaster eventMulticaster = null;

        /// <summary>
        /// Null when CreateSink failed or never ran. DetachSink relies on its catch block for that
        /// case.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie = null;
        /// <summary>
        /// Constructs a new instance of this control.
        /// </summary>
        public AxPlimActive() : base("acec7f49-a022-4a58-bdbe-fa77556cf628")
        {
			// Show About Box by double-clicking in the Visual Studio.NET designer.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        /// This method can be used to invoke the PlimusValidateRegisterKey COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusValidateRegisterKey(ref sbyte theKey)
        {
            // This wrapper does not create the control on demand. Until AttachInterfaces has set
            // ocx, the call throws InvalidActiveXStateException naming this method. The same rule
            // holds for every method below.
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusValidateRegisterKey", AxHost.ActiveXInvokeKind.MethodInvoke );
            // The key is passed by reference, so the control may write back into the caller's
            // variable.
            return ocx.PlimusValidateRegisterKey(ref theKey);
        }

        /// <summary>
        /// This method can be used to invoke the PlimusPurchaseSharewareContract COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusPurchaseSharewareContract()
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusPurchaseSharewareContract", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusPurchaseSharewareContract();
        }

        /// <summary>
        /// This method can be used to invoke the PlimusEnterRegisterKey COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusEnterRegisterKey()
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusEnterRegisterKey", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusEnterRegisterKey();
        }

        /// <summary>
        /// This method can be used to invoke the PlimusCheckTrialPeriod COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusCheckTrialPeriod()
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusCheckTrialPeriod", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusCheckTrialPeriod();
        }

        /// <summary>
        /// This method can be used to invoke the PlimusDaysLeft COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusDaysLeft()
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusDaysLeft", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusDaysLeft();
        }

        /// <summary>
        /// This method can be used to invoke the PlimusInitSilent COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusInitSilent(int productId)
        {
            // The productId is forwarded unchanged. The returned int is the control's own status
            // code and is not checked here.
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusInitSilent", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusInitSilent(productId);
        }

        /// <summary>
        /// This method can be used to invoke the PlimusConfirmRequest COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusConfirmRequest(int authCode)
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusConfirmRequest", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusConfirmRequest(authCode);
        }

        /// <summary>
        /// This method can be used to invoke the PlimusAuthRequest COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusAuthRequest(int actionId)
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusAuthRequest", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusAuthRequest(actionId);
        }

        /// <summary>
        /// This method can be used to invoke the PlimusIsAppValid COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusIsAppValid()
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusIsAppValid", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusIsAppValid();
        }

        /// <summary>
        /// This method can be used to invoke the PlimusForgetLoginInfo COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusForgetLoginInfo()
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusForgetLoginInfo", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusForgetLoginInfo();
        }

        /// <summary>
        /// This method can be used to invoke the PlimusUserLogin COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusUserLogin()
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusUserLogin", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusUserLogin();
        }

        /// <summary>
        /// This method can be used to invoke the PlimusInit COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusInit(int productId)
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusInit", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusInit(productId);
        }

        /// <summary>
        /// This method can be used to invoke the PlimusChargeRequest COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual int PlimusChargeRequest(int actionId)
        {
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlimusChargeRequest", AxHost.ActiveXInvokeKind.MethodInvoke );
            return ocx.PlimusChargeRequest(actionId);
        }

        /// <summary>
        /// This method can be used to invoke the AboutBox COM method.
        /// Calling this method may cause the COM object to instantiate if it has not already been done so.
        /// </summary>
        public virtual void AboutBox()
        {
            // The designer's About Box delegate lands here too, so double-clicking before the
            // control exists throws instead of showing a dialog.
            if (this.ocx == null)
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke );
            ocx.AboutBox();
        }

        /// <summary>
        /// Creates the event sink helper. See AxHost.CreateSink() for details.
        /// </summary>
        protected override void CreateSink()
        {
            // Any failure while connecting leaves the control usable for method calls but without
            // event callbacks. The exception is not rethrown.
            try
            {
                // The sink must exist before the cookie, because the cookie connects this object
                // to the control's event source.
                this.eventMulticaster = new AxPlimActiveEventMulticaster(this);
                // This uses this.ocx, so it needs AttachInterfaces to have set ocx first. With ocx
                // null the constructor throws and the catch leaves cookie null.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(_DPlimActiveEvents));
            }
            catch( System.Exception )
            {
            }
        }

        /// <summary>
        /// Detaches the event sink helper. See AxHost.DetachSink() for details.
        /// </summary>
        protected override void DetachSink()
        {
            // The catch also absorbs the NullReferenceException raised when CreateSink never
            // produced a cookie.
            try
            {
                // Disconnecting stops event callbacks into the multicaster. The cookie reference
                // itself is kept.
                this.cookie.Disconnect();
            }
            catch( System.Exception )
            {
            }
        }

        /// <summary>
        /// Called when the ActiveX control is instantiated. See AxHost.AttachInterfaces() for details.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // The cast throws InvalidCastException if the hosted object does not expose
                // _DPlimActive. The catch then leaves ocx null, and every method wrapper throws
                // InvalidActiveXStateException.
                this.ocx = (_DPlimActive)this.GetOcx();
            }
            catch( System.Exception )
            {
            }
        }
    }
}
