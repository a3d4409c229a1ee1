#pragma warning disable 1591

namespace AxVBOLock {
    
    
    /// <summary>
    ///IActiveFormX Interface
    ///Supported by the ActiveX control VBOLock
    ///</summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{25c91092-1613-11d3-aa3c-00e0291e4d4f}")]
    public class AxLockIt : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Typed view of the hosted control, set in AttachInterfaces (under Mono, in the constructor, to the
        /// stand-in). It stays null until then, or for good if the cast there fails.
        /// </summary>
        private VBOLock.IActiveFormX ocx;
        
        /// <summary>
        /// Sink that turns control callbacks into the .NET events below. Created in CreateSink.
        /// </summary>
        private AxLockItEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection point subscription for the multicaster. DetachSink uses it to unsubscribe.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Mono's AxHost has no COM: there a stand-in answers and the control is never shown.
        /// </summary>
        private static readonly bool onMono = (System.Type.GetType("Mono.Runtime") != null);
        
        /// <summary>
        /// Passes the control's CLSID to AxHost. It must match the ClsidAttribute on the class, or
        /// a different control is created.
        /// </summary>
        public AxLockIt() : 
                base("25c91092-1613-11d3-aa3c-00e0291e4d4f") {
            // Route the designer's About box request to AboutBox below. That method throws when
            // the control is not yet created.
            SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
            // Under Mono the stand-in of the licence control in the Stubs assembly beside the exe
            // answers the calls.
            if (onMono) {
                this.ocx = ((VBOLock.IActiveFormX)(System.Activator.CreateInstance(System.Type.GetType("LicenceControl, Stubs", true))));
            }
        }

        /// <summary>
        /// Under Mono, showing the control or creating its handle needs COM, so both do nothing there.
        /// </summary>
        protected override void SetVisibleCore(bool value) {
            if (!onMono) {
                base.SetVisibleCore(value);
            }
        }

        protected override void CreateHandle() {
            if (!onMono) {
                base.CreateHandle();
            }
        }

        /// <summary>
        /// Each property and method below checks ocx first and throws InvalidActiveXStateException
        /// when the control is not attached. The exception names the member and whether it was a
        /// get, set or method call.
        /// </summary>
        [System.ComponentModel.BrowsableAttribute(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual bool CtlVisible {
            // Hidden from the property grid and not serialised. It can be read only at run time,
            // once the control exists.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Visible;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Visible = value;
            }
        }

        [System.ComponentModel.BrowsableAttribute(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual bool Active {
            // Read-only, so there is no setter to forward.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Active", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Active;
            }
        }

        [System.ComponentModel.BrowsableAttribute(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-514)]
        public override bool Enabled {
            get {
                // Read from the control only when it exists and its properties are valid.
                // Otherwise fall back to the host's own Enabled flag, so the designer and an
                // unloaded control still return a value.
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return this.ocx.Enabled;
                }
                else {
                    return base.Enabled;
                }
            }
            set {
                // Set the host side first so the flag holds even when no control is attached yet.
                // The control is updated only when ocx exists, so this setter never throws, unlike
                // the other properties.
                base.Enabled = value;
                if ((this.ocx != null)) {
                    this.ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// Hidden from serialisation, so designer code never writes this value. Set it in code
        /// after the control has been created.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual string ProductID {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProductID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ProductID;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProductID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ProductID = value;
            }
        }

        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual bool MakeLicense {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MakeLicense", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MakeLicense;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MakeLicense", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MakeLicense = value;
            }
        }

        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual bool Hidden {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Hidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Hidden;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Hidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Hidden = value;
            }
        }

        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual string optkey {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("optkey", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.optkey;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("optkey", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.optkey = value;
            }
        }

        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual string SetButton1Text {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetButton1Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SetButton1Text;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetButton1Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SetButton1Text = value;
            }
        }

        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual string SetButton2Text {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetButton2Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SetButton2Text;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetButton2Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SetButton2Text = value;
            }
        }

        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual string SetButton3Text {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetButton3Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SetButton3Text;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetButton3Text", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SetButton3Text = value;
            }
        }

        /// <summary>
        /// Backing delegates for the events below. They are null while nobody is subscribed.
        /// </summary>
        private System.EventHandler onRegisteredHandler;

        private System.EventHandler onMaxtimesHandler;

        private System.EventHandler onIllegalHandler;

        private System.EventHandler onExpiredHandler;

        private System.EventHandler onMissingHandler;

        private System.EventHandler onRunningHandler;

        private System.EventHandler onBackDateHandler;

        private System.EventHandler onVerifiedHandler;

        private System.EventHandler onCancelHandler;

        /// <summary>
        /// Add and remove are Synchronized, so concurrent subscriptions lock on this instance and
        /// no combine or remove is lost. Raising an event takes no lock.
        /// </summary>
        public event System.EventHandler OnRegistered {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onRegisteredHandler = ((System.EventHandler)(System.Delegate.Combine(this.onRegisteredHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onRegisteredHandler = ((System.EventHandler)(System.Delegate.Remove(this.onRegisteredHandler, value)));
            }
        }

        public event System.EventHandler OnMaxtimes {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onMaxtimesHandler = ((System.EventHandler)(System.Delegate.Combine(this.onMaxtimesHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onMaxtimesHandler = ((System.EventHandler)(System.Delegate.Remove(this.onMaxtimesHandler, value)));
            }
        }

        public event System.EventHandler OnIllegal {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onIllegalHandler = ((System.EventHandler)(System.Delegate.Combine(this.onIllegalHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onIllegalHandler = ((System.EventHandler)(System.Delegate.Remove(this.onIllegalHandler, value)));
            }
        }

        public event System.EventHandler OnExpired {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onExpiredHandler = ((System.EventHandler)(System.Delegate.Combine(this.onExpiredHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onExpiredHandler = ((System.EventHandler)(System.Delegate.Remove(this.onExpiredHandler, value)));
            }
        }

        public event System.EventHandler OnMissing {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onMissingHandler = ((System.EventHandler)(System.Delegate.Combine(this.onMissingHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onMissingHandler = ((System.EventHandler)(System.Delegate.Remove(this.onMissingHandler, value)));
            }
        }

        public event System.EventHandler OnRunning {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onRunningHandler = ((System.EventHandler)(System.Delegate.Combine(this.onRunningHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onRunningHandler = ((System.EventHandler)(System.Delegate.Remove(this.onRunningHandler, value)));
            }
        }

        public event System.EventHandler OnBackDate {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onBackDateHandler = ((System.EventHandler)(System.Delegate.Combine(this.onBackDateHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onBackDateHandler = ((System.EventHandler)(System.Delegate.Remove(this.onBackDateHandler, value)));
            }
        }

        public event System.EventHandler OnVerified {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onVerifiedHandler = ((System.EventHandler)(System.Delegate.Combine(this.onVerifiedHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onVerifiedHandler = ((System.EventHandler)(System.Delegate.Remove(this.onVerifiedHandler, value)));
            }
        }

        public event System.EventHandler OnCancel {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.onCancelHandler = ((System.EventHandler)(System.Delegate.Combine(this.onCancelHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.onCancelHandler = ((System.EventHandler)(System.Delegate.Remove(this.onCancelHandler, value)));
            }
        }

        /// <summary>
        /// The int argument is forwarded to the control without checks. Its accepted range is set
        /// by the control.
        /// </summary>
        public virtual void UseNetWork(int allow) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseNetWork", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UseNetWork(allow);
        }

        public virtual void AntiDump() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AntiDump", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AntiDump();
        }

        public virtual void EnhSoftIce() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnhSoftIce", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EnhSoftIce();
        }

        public virtual void SetSecurity(string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSecurity", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetSecurity(value);
        }

        /// <summary>
        /// The argument is passed straight to the control, with no validation here.
        /// </summary>
        public virtual void CancelButton(int allow) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CancelButton", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CancelButton(allow);
        }

        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// The meaning of the integer status comes from the control itself. This wrapper passes it
        /// through unchanged.
        /// </summary>
        public virtual int GetTrialStatus() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetTrialStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int retVal = this.ocx.GetTrialStatus();
            return retVal;
        }

        /// <summary>
        /// The path string is passed as is. It is not checked for null or for existence here.
        /// </summary>
        public virtual void SetPath(string pathName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPath(pathName);
        }

        /// <summary>
        /// The argument is forwarded unchanged. The wrapper places no range on it.
        /// </summary>
        public virtual void SetOrderButton(int param1) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetOrderButton", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetOrderButton(param1);
        }

        public virtual string GetUserName() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUserName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.GetUserName();
            return retVal;
        }

        public virtual string GetRegNumber() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRegNumber", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.GetRegNumber();
            return retVal;
        }

        public virtual string GetVBOVersion() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetVBOVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.GetVBOVersion();
            return retVal;
        }

        public virtual void SetUserName(string userName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUserName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetUserName(userName);
        }

        /// <summary>
        /// Passes the code to the control. Call this before RegisterProduct so that it has a code
        /// to register with.
        /// </summary>
        public virtual void SetUnlockCode(string code) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUnlockCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetUnlockCode(code);
        }

        /// <summary>
        /// Registers using the user name and unlock code already given to the control, and returns
        /// the control's string result.
        /// </summary>
        public virtual string RegisterProduct() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RegisterProduct", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.RegisterProduct();
            return retVal;
        }

        /// <summary>
        /// The result is a string as returned by the control. Parse it before doing any arithmetic
        /// with it.
        /// </summary>
        public virtual string DaysRemaining() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DaysRemaining", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.DaysRemaining();
            return retVal;
        }

        /// <summary>
        /// Returned as a string from the control, like DaysRemaining.
        /// </summary>
        public virtual string NumUses() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NumUses", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.NumUses();
            return retVal;
        }

        public virtual string GetCompanyName() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCompanyName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.GetCompanyName();
            return retVal;
        }

        public virtual void AntiCode(bool value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AntiCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AntiCode(value);
        }

        /// <summary>
        /// Forwarded to the control. Whether callbacks fire depends on the control, and the sink
        /// must also be connected.
        /// </summary>
        public virtual void Events(bool events) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Events", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Events(events);
        }

        public virtual void HideScreen(bool screen) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HideScreen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.HideScreen(screen);
        }

        /// <summary>
        /// The value is passed unchanged, in the unit the parameter name gives.
        /// </summary>
        public virtual void SetTimer(int mS) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetTimer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetTimer(mS);
        }

        public virtual double DaysInstalled() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DaysInstalled", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The cast to double is applied to the control's result. With double, a value such as
            // 2.5 days installed keeps its fraction.
            double retVal = ((double)(this.ocx.DaysInstalled()));
            return retVal;
        }

        /// <summary>
        /// The int is forwarded as is. What values mean is decided by the control.
        /// </summary>
        public virtual void ExpireLicense(int expire) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExpireLicense", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ExpireLicense(expire);
        }

        /// <summary>
        /// The int is forwarded unchanged to the control.
        /// </summary>
        public virtual void RevertLicense(int revert) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RevertLicense", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RevertLicense(revert);
        }

        public virtual void UseBios(int allow) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseBios", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UseBios(allow);
        }

        /// <summary>
        /// AxHost calls this once the control exists. Until it runs, no OnXxx event can fire.
        /// </summary>
        protected override void CreateSink() {
            try {
                // Create the multicaster before the connection point, because the cookie needs a
                // live sink object to hand to the control.
                this.eventMulticaster = new AxLockItEventMulticaster(this);
                // Subscribe the multicaster to the control's event interface. If this fails, the
                // exception is dropped, no events ever reach the handlers below, and cookie stays
                // null.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(VBOLock.IActiveFormXEvents));
            }
            catch (System.Exception ) {
            }
        }

        protected override void DetachSink() {
            try {
                // Disconnect detaches the multicaster from the control. Any exception is
                // swallowed, including the one thrown when CreateSink never set cookie.
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// AxHost calls this when the control is created. It is the only place ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // If the control cannot be cast to IActiveFormX, the exception is dropped and ocx
                // stays null. After that, every member that checks ocx throws
                // InvalidActiveXStateException instead of calling into the control.
                this.ocx = ((VBOLock.IActiveFormX)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// Invoke only when at least one handler is attached. With none attached, the callback from
        /// the control is ignored.
        /// </summary>
        internal void RaiseOnOnRegistered(object sender, System.EventArgs e) {
            // Reads the field twice. A handler removed on another thread between the check and the
            // call could leave it null.
            if ((this.onRegisteredHandler != null)) {
                this.onRegisteredHandler(sender, e);
            }
        }

        internal void RaiseOnOnMaxtimes(object sender, System.EventArgs e) {
            if ((this.onMaxtimesHandler != null)) {
                this.onMaxtimesHandler(sender, e);
            }
        }

        internal void RaiseOnOnIllegal(object sender, System.EventArgs e) {
            if ((this.onIllegalHandler != null)) {
                this.onIllegalHandler(sender, e);
            }
        }

        internal void RaiseOnOnExpired(object sender, System.EventArgs e) {
            if ((this.onExpiredHandler != null)) {
                this.onExpiredHandler(sender, e);
            }
        }

        internal void RaiseOnOnMissing(object sender, System.EventArgs e) {
            if ((this.onMissingHandler != null)) {
                this.onMissingHandler(sender, e);
            }
        }

        internal void RaiseOnOnRunning(object sender, System.EventArgs e) {
            if ((this.onRunningHandler != null)) {
                this.onRunningHandler(sender, e);
            }
        }

        internal void RaiseOnOnBackDate(object sender, System.EventArgs e) {
            if ((this.onBackDateHandler != null)) {
                this.onBackDateHandler(sender, e);
            }
        }

        internal void RaiseOnOnVerified(object sender, System.EventArgs e) {
            if ((this.onVerifiedHandler != null)) {
                this.onVerifiedHandler(sender, e);
            }
        }

        internal void RaiseOnOnCancel(object sender, System.EventArgs e) {
            if ((this.onCancelHandler != null)) {
                this.onCancelHandler(sender, e);
            }
        }
    }
    
    /// <summary>
    ///IActiveFormXEvents Interface
    ///Supported by the ActiveX control VBOLock
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxLockItEventMulticaster : VBOLock.IActiveFormXEvents {
        
        private AxLockIt parent;
        
        /// <summary>
        /// The parent is kept for the life of the multicaster. Every callback forwards to it.
        /// </summary>
        public AxLockItEventMulticaster(AxLockIt parent) {
            this.parent = parent;
        }

        /// <summary>
        /// Called by the control through IActiveFormXEvents. It raises AxLockIt.OnRegistered with
        /// the AxLockIt as sender, not the multicaster.
        /// </summary>
        public virtual void OnRegistered() {
            // The events carry no data, so a fresh empty EventArgs is built for each call.
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnRegistered(this.parent, e);
        }

        public virtual void OnMaxtimes() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnMaxtimes(this.parent, e);
        }

        public virtual void OnIllegal() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnIllegal(this.parent, e);
        }

        public virtual void OnExpired() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnExpired(this.parent, e);
        }

        public virtual void OnMissing() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnMissing(this.parent, e);
        }

        public virtual void OnRunning() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnRunning(this.parent, e);
        }

        public virtual void OnBackDate() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnBackDate(this.parent, e);
        }

        public virtual void OnVerified() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnVerified(this.parent, e);
        }

        public virtual void OnCancel() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnCancel(this.parent, e);
        }
    }
}
