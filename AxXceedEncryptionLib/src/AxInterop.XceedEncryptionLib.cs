/*
 * Wraps three COM ActiveX controls, for encryption, hashing and signing, as Windows Forms AxHost
 * controls so .NET code can place them on forms and call them. Each wrapper passes its CLSID to
 * AxHost, which creates the COM object; AxHost then calls AttachInterfaces, which casts GetOcx()
 * to the matching dispatch interface and stores it in the private ocx field. Every public property
 * and method first checks that ocx is set and otherwise throws InvalidActiveXStateException,
 * naming the member and whether it was a get, set or invoke. When ocx is set, the member forwards
 * its arguments unchanged and returns the control's result, so calls work only once the underlying
 * control exists.
 */
namespace AxXceedEncryptionLib
{
    /// <summary>
    /// DesignTimeVisible(true) lets the designer show this component, and the Clsid attribute
    /// carries the same class id that the constructor passes to AxHost.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{a0a61b00-96a6-457f-aa5e-afa5167852e5}")]
    public class AxXceedEncryption : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Typed dispatch interface of the hosted control; it stays null until AttachInterfaces
        /// succeeds, and every member below tests it before use.
        /// </summary>
        private XceedEncryptionLib.DXceedEncryption ocx;
        /// <summary>
        /// AxHost uses this CLSID string to create the COM object when the control is created, not
        /// when this constructor runs, so ocx is still null here.
        /// </summary>
        public AxXceedEncryption() : 
                base("a0a61b00-96a6-457f-aa5e-afa5167852e5")
        {
            // Registers AboutBox as the delegate AxHost invokes when an about box is requested;
            // that call throws like any other member if the control is not attached yet.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        /// <summary>
        /// Hidden keeps the designer from serializing this property into form code, where reading
        /// it before the control exists would throw; DispId 300 is the dispatch id the property
        /// maps to.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(300)]
        public virtual object EncryptionMethod
        {
            get
            {
                // The null test covers two cases: the control has not been created yet, or the
                // cast in AttachInterfaces failed.
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value is returned as an untyped object, and any conversion is left to the
                // caller.
                return this.ocx.EncryptionMethod;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EncryptionMethod = value;
            }
        }
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        /// <summary>
        /// Passes the license string straight to the control and returns its boolean answer
        /// unchanged.
        /// </summary>
        public virtual bool License(string sLicense)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("License", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.License(sLicense);
        }
        /// <summary>
        /// Forwards with no arguments; any state it clears belongs to the control, not to this
        /// wrapper, which holds only ocx.
        /// </summary>
        public virtual void Reset()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Reset();
        }
        /// <summary>
        /// Forwards a file-based operation with a source offset and size, an action of type
        /// EXEFileProcessing, an end-of-data flag, a destination file and an append flag;
        /// vaBytesRead is passed by ref so a value the control writes reaches the caller's
        /// variable.
        /// </summary>
        public virtual int ProcessFile(string sSourceFilename, int lSourceOffset, int lSourceSize, XceedEncryptionLib.EXEFileProcessing eAction, bool bEndOfData, string sDestFilename, bool bAppend, ref object vaBytesRead)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProcessFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ProcessFile(sSourceFilename, lSourceOffset, lSourceSize, eAction, bEndOfData, sDestFilename, bAppend, ref vaBytesRead);
        }
        /// <summary>
        /// vaData is passed by ref, so any change the control makes to it is visible to the caller
        /// after the call.
        /// </summary>
        public virtual int WriteFile(ref object vaData, XceedEncryptionLib.EXEFileProcessing eAction, bool bEndOfData, string sDestFilename, bool bAppend)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.WriteFile(ref vaData, eAction, bEndOfData, sDestFilename, bAppend);
        }
        /// <summary>
        /// Unlike ProcessFile, this variant names no destination and returns the control's output
        /// as an object instead of an int.
        /// </summary>
        public virtual object ReadFile(string sSourceFilename, int lSourceOffset, int lSourceSize, XceedEncryptionLib.EXEFileProcessing eAction, bool bEndOfData, ref object vaBytesRead)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ReadFile(sSourceFilename, lSourceOffset, lSourceSize, eAction, bEndOfData, ref vaBytesRead);
        }
        /// <summary>
        /// Both sources are passed by ref and the boolean result comes back from the control
        /// untouched.
        /// </summary>
        public virtual bool Compare(ref object vaSource1, ref object vaSource2)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Compare", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Compare(ref vaSource1, ref vaSource2);
        }
        /// <summary>
        /// Decrypt and Encrypt share one shape: a by-ref input, an end-of-data flag and an object
        /// result, all forwarded as given.
        /// </summary>
        public virtual object Decrypt(ref object vaEncrypted, bool bEndOfData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Decrypt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Decrypt(ref vaEncrypted, bEndOfData);
        }
        public virtual object Encrypt(ref object vaSource, bool bEndOfData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Encrypt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Encrypt(ref vaSource, bEndOfData);
        }
        /// <summary>
        /// AxHost calls this once the COM object exists; it is the only place ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // If GetOcx() returns an object that does not implement the interface, the cast
                // throws, the exception is discarded, ocx stays null, and every later member call
                // throws InvalidActiveXStateException.
                this.ocx = ((XceedEncryptionLib.DXceedEncryption)(this.GetOcx()));
            }
            catch (System.Exception _)
            {
            }
        }
    }
    /// <summary>
    /// Hashing wrapper, built on the same pattern with its own CLSID and the DXceedHashing
    /// interface.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{7ec04d5b-19a8-45ee-bcb0-6fe0067f9468}")]
    public class AxXceedHashing : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Same role as the encryption wrapper's field, typed to the hashing interface.
        /// </summary>
        private XceedEncryptionLib.DXceedHashing ocx;
        public AxXceedHashing() : 
                base("7ec04d5b-19a8-45ee-bcb0-6fe0067f9468")
        {
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        /// <summary>
        /// Hidden from designer serialization for the same reason as EncryptionMethod; this one
        /// uses dispatch id 1300.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1300)]
        public virtual object HashingMethod
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HashingMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HashingMethod;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HashingMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HashingMethod = value;
            }
        }
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        public virtual bool License(string sLicense)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("License", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.License(sLicense);
        }
        public virtual void Reset()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Reset();
        }
        /// <summary>
        /// This ReadFile takes no destination and no bytes-read argument and returns an int, unlike
        /// the encryption wrapper's version, which returns an object.
        /// </summary>
        public virtual int ReadFile(string sSourceFilename, int lSourceOffset, int lSourceSize, XceedEncryptionLib.EXEFileProcessing eAction, bool bEndOfData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ReadFile(sSourceFilename, lSourceOffset, lSourceSize, eAction, bEndOfData);
        }
        public virtual bool Compare(ref object vaSource1, ref object vaSource2)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Compare", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Compare(ref vaSource1, ref vaSource2);
        }
        /// <summary>
        /// Returns nothing; this wrapper has no member that hands a hash value back to the caller,
        /// it only forwards the call.
        /// </summary>
        public virtual void Hash(ref object vaSource, bool bEndOfData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Hash", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Hash(ref vaSource, bEndOfData);
        }
        /// <summary>
        /// Same attach step as the encryption wrapper, casting to DXceedHashing; a failed cast
        /// leaves ocx null.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((XceedEncryptionLib.DXceedHashing)(this.GetOcx()));
            }
            catch (System.Exception _)
            {
            }
        }
    }
    /// <summary>
    /// Signing wrapper, following the same pattern with its own CLSID and the DXceedSigning
    /// interface.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{d865f1e7-bac6-4eca-b37b-0a5ddff2d031}")]
    public class AxXceedSigning : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Holds the signing interface; it is null until AttachInterfaces succeeds.
        /// </summary>
        private XceedEncryptionLib.DXceedSigning ocx;
        public AxXceedSigning() : 
                base("d865f1e7-bac6-4eca-b37b-0a5ddff2d031")
        {
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        /// <summary>
        /// Hidden from designer serialization like the other method properties; dispatch id 1900.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1900)]
        public virtual object SigningMethod
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SigningMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SigningMethod;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SigningMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SigningMethod = value;
            }
        }
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        public virtual bool License(string sLicense)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("License", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.License(sLicense);
        }
        public virtual void Reset()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Reset();
        }
        public virtual int ReadFile(string sSourceFilename, int lSourceOffset, int lSourceSize, XceedEncryptionLib.EXEFileProcessing eAction, bool bEndOfData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReadFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ReadFile(sSourceFilename, lSourceOffset, lSourceSize, eAction, bEndOfData);
        }
        public virtual bool Compare(ref object vaSource1, ref object vaSource2)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Compare", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Compare(ref vaSource1, ref vaSource2);
        }
        /// <summary>
        /// Returns the control's boolean verdict directly, with vaSource passed by ref.
        /// </summary>
        public virtual bool Verify(ref object vaSource, bool bEndOfData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Verify", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Verify(ref vaSource, bEndOfData);
        }
        /// <summary>
        /// Like Hash, Sign returns nothing, so the caller receives no result from this call.
        /// </summary>
        public virtual void Sign(ref object vaSource, bool bEndOfData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Sign", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Sign(ref vaSource, bEndOfData);
        }
        /// <summary>
        /// Casts GetOcx() to DXceedSigning; a failure is discarded and leaves the wrapper unusable
        /// until ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((XceedEncryptionLib.DXceedSigning)(this.GetOcx()));
            }
            catch (System.Exception _)
            {
            }
        }
    }
}
