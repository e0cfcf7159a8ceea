/*
 * Wraps a COM control, found by its CLSID, as a Windows Forms control, and forwards each property
 * and method to the `_DMinetiaOcx2` interface held in `ocx`. On Windows, the `AxHost` base creates
 * the control. `AttachInterfaces` then stores its interface in `ocx`, and `CreateSink` connects
 * the `_DMinetiaOcx2Events` connection point to an event multicaster. Off Windows, `ocx` is
 * instead filled in the constructor from the `StandIn` type, and window-handle creation is
 * skipped. Every member first checks `ocx` for null and throws `InvalidActiveXStateException` when
 * no control is attached.
 */
namespace AxCyneZa {
    /// <summary>
    /// Represents the wrapper class for the hosted ActiveX control.
    /// </summary>
    [global::System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [global::System.Windows.Forms.AxHost.ClsidAttribute("{35ff7c48-d92c-40e7-a076-37bc9113a9ca}")]
    public class AxMinetiaOcx2 : global::System.Windows.Forms.AxHost {
        
        /// <summary>
        /// The interface that every property and method forwards to. It stays null until
        /// `AttachInterfaces` succeeds on Windows, or until the constructor creates a `StandIn`
        /// instance elsewhere. While it is null, each member throws instead of calling through.
        /// </summary>
        private CyneZa._DMinetiaOcx2 ocx;
        
        /// <summary>
        /// Created in `CreateSink` with this wrapper passed in. It is handed to the connection
        /// point as the event sink object.
        /// </summary>
        private AxMinetiaOcx2EventMulticaster eventMulticaster;
        
        /// <summary>
        /// Set by `CreateSink` and used by `DetachSink` to disconnect. It stays null if the
        /// connection attempt throws.
        /// </summary>
        private global::System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Initializes a new instance of the AxMinetiaOcx2 class.
        /// </summary>
        public AxMinetiaOcx2() : 
                base("35ff7c48-d92c-40e7-a076-37bc9113a9ca") {
            // On Windows `StandIn` is null, so `ocx` is left for `AttachInterfaces` to set.
            // Otherwise the found type must have a public parameterless constructor and implement
            // `_DMinetiaOcx2`, or this line throws from `Activator.CreateInstance` or from the
            // cast.
            if (StandIn != null) this.ocx = (CyneZa._DMinetiaOcx2)global::System.Activator.CreateInstance(StandIn);
        }
        
        // Off Windows no ActiveX host exists: the wrapper stays windowless and its members reach the managed class beside the program whose Guid is the control's CLSID.
        private static readonly bool Windowless = global::System.Environment.OSVersion.Platform != global::System.PlatformID.Win32NT;
        /// <summary>
        /// Computed once, when the type is first initialised. Only `.dll` files directly in the
        /// base directory are scanned, not subfolders. Because `SelectMany` and `FirstOrDefault`
        /// are lazy, files are loaded one by one only until the first match. Files after that match
        /// are never loaded, but every file before it stays loaded. A type qualifies only if it is
        /// a class, is not a COM import, and has a `GUID` equal to the CLSID passed to the base
        /// constructor. If no file holds such a type, the result is null, `ocx` stays null, and
        /// every member throws.
        /// </summary>
        private static readonly global::System.Type StandIn = Windowless ? global::System.Linq.Enumerable.FirstOrDefault(global::System.Linq.Enumerable.SelectMany(global::System.IO.Directory.GetFiles(global::System.AppDomain.CurrentDomain.BaseDirectory, "*.dll"), ExportedTypes), t => t.IsClass && !t.IsImport && t.GUID == new global::System.Guid("35ff7c48-d92c-40e7-a076-37bc9113a9ca")) : null;
        /// <summary>
        /// Any load or reflection failure yields an empty array. Unreadable or non-.NET `.dll`
        /// files are therefore skipped instead of stopping the scan in the `StandIn` initialiser.
        /// </summary>
        private static global::System.Type[] ExportedTypes(string file) { try { return global::System.Reflection.Assembly.LoadFrom(file).GetExportedTypes(); } catch (global::System.Exception) { return global::System.Type.EmptyTypes; } }
        /// <summary>
        /// Off Windows, base handle creation is never called, so the host creates no window for the
        /// control.
        /// </summary>
        protected override void CreateHandle() { if (!Windowless) base.CreateHandle(); }
        /// <summary>
        /// Off Windows, this returns false without asking the base class, so no mnemonic is
        /// reported as handled.
        /// </summary>
        protected override bool ProcessMnemonic(char charCode) { return !Windowless && base.ProcessMnemonic(charCode); }
        
        /// <summary>
        /// Every property below follows the same pattern: `DispIdAttribute` carries the control's
        /// dispatch ID, and `Hidden` stops the forms designer from writing the value into generated
        /// code. Both accessors check `ocx` and then pass the value through unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string AddressStr {
            get {
                if ((this.ocx == null)) {
                    // The exception carries the member name and whether a get or set was
                    // attempted, so a caller can tell which access happened before the control was
                    // attached.
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AddressStr;
            }
            // The wrapper does no validation here; whether null or empty strings are accepted is
            // up to the control.
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("AddressStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AddressStr = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string ZipCodeStr {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ZipCodeStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZipCodeStr;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ZipCodeStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ZipCodeStr = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string KanaStr {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("KanaStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.KanaStr;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("KanaStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.KanaStr = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string CompanyStr {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CompanyStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CompanyStr;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CompanyStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CompanyStr = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string WindowTitle {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowTitle", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WindowTitle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowTitle", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WindowTitle = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int WindowWidth {
            // These integer properties apply no range checks in the wrapper. Negative or oversized
            // values reach the control exactly as given.
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowWidth", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WindowWidth;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowWidth", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WindowWidth = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int WindowHeight {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowHeight", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WindowHeight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowHeight", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WindowHeight = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int WindowLeft {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowLeft", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WindowLeft;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowLeft", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WindowLeft = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int WindowTop {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowTop", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WindowTop;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WindowTop", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WindowTop = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ChimeiPostBar {
            // The boolean properties forward the value directly, with no conversion in the
            // wrapper.
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ChimeiPostBar", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChimeiPostBar;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ChimeiPostBar", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChimeiPostBar = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool ChimeiNoKen {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ChimeiNoKen", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChimeiNoKen;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ChimeiNoKen", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChimeiNoKen = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool SpaceInsert {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SpaceInsert", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SpaceInsert;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SpaceInsert", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SpaceInsert = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string KenStr {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("KenStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.KenStr;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("KenStr", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.KenStr = value;
            }
        }
        
        /// <summary>
        /// The same null guard and pass-through apply to these font size and zoom values.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int ChimeiFontSize {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ChimeiFontSize", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ChimeiFontSize;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("ChimeiFontSize", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChimeiFontSize = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int QueryBarFontSize {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryBarFontSize", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.QueryBarFontSize;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryBarFontSize", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.QueryBarFontSize = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int QueryBarZoom {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryBarZoom", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.QueryBarZoom;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryBarZoom", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.QueryBarZoom = value;
            }
        }
        
        /// <summary>
        /// The methods below use `MethodInvoke` in their null-guard exception. Their result is
        /// whatever the control returns, passed back without change.
        /// </summary>
        public virtual string InputAddress() {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("InputAddress", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string returningValue = this.ocx.InputAddress();
            return returningValue;
        }
        
        /// <summary>
        /// The path goes to the control exactly as given; the wrapper does not check that the file
        /// exists. The boolean result comes straight from the control.
        /// </summary>
        public virtual bool OpenDataFile(string dataFilePath) {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenDataFile", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.OpenDataFile(dataFilePath);
            return returningValue;
        }
        
        /// <summary>
        /// Throws if no control is attached, otherwise returns the control's own result.
        /// </summary>
        public virtual bool CheckRegist() {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CheckRegist", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returningValue = this.ocx.CheckRegist();
            return returningValue;
        }
        
        /// <summary>
        /// Returns the control's string without trimming or null checks.
        /// </summary>
        public virtual string GetZipCode() {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZipCode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string returningValue = this.ocx.GetZipCode();
            return returningValue;
        }
        
        /// <summary>
        /// Forwards the call and returns nothing, so any result of the close is not visible through
        /// this wrapper.
        /// </summary>
        public virtual void CloseWindow() {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CloseWindow", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CloseWindow();
        }
        
        /// <summary>
        /// The multicaster must exist before the cookie is built, because it is the sink object the
        /// connection point is given. Any exception is swallowed: the wrapper then keeps working
        /// but receives no events, and `cookie` may remain null.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxMinetiaOcx2EventMulticaster(this);
                // `ConnectionPointCookie` looks up the connection point for the
                // `_DMinetiaOcx2Events` interface on `ocx` and advises it with the multicaster.
                this.cookie = new global::System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(CyneZa._DMinetiaOcx2Events));
            }
            catch (global::System.Exception ) {
            }
        }
        
        /// <summary>
        /// If `CreateSink` failed and `cookie` is null, the resulting exception is caught and
        /// ignored here too. Detaching therefore never throws out of this method.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (global::System.Exception ) {
            }
        }

        /// <summary>
        /// Called when the attached ActiveX control is created.
        /// </summary>
        protected override void AttachInterfaces() {
            // `GetOcx` returns the hosted control's object, which is cast to the dispatch
            // interface. If the cast throws, the exception is swallowed and `ocx` keeps its
            // earlier value, so later member calls raise `InvalidActiveXStateException` instead.
            try {
                this.ocx = ((CyneZa._DMinetiaOcx2)(this.GetOcx()));
            }
            catch (global::System.Exception ) {
            }
        }
    }
}
