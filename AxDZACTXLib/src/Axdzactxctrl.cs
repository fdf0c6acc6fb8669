/*
 * Exposes a COM ActiveX control as a Windows Forms control. AxHost creates the COM object from the
 * CLSID, AttachInterfaces casts it to DZACTXLib.Idzactxctrl and stores it in ocx, and CreateSink
 * connects an AxdzactxctrlEventMulticaster to the control's _dzactxEvents connection point. About
 * and every property except Enabled forward straight to ocx and throw InvalidActiveXStateException
 * while ocx is null, so nothing works until the host has attached the control. Five internal
 * RaiseOn methods invoke delegate fields that the custom event accessors update with lock-free
 * compare-and-swap loops. DetachSink drops the event connection.
 */
namespace AxDZACTXLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Threading;
    using System.Windows.Forms;

    /// <summary>
    /// DefaultEvent makes ZipMajorStatus the event the designer wires up when the control is
    /// double-clicked. The AxHost.Clsid attribute carries the same class ID string that the
    /// constructor passes to the base class, so both spots must change together if the control
    /// class changes. DesignTimeVisible lets the control appear in the designer.
    /// </summary>
    [DefaultEvent("ZipMajorStatus"), DesignTimeVisible(true), AxHost.Clsid("{0e9d0e4f-7ab8-11d1-9400-00a0248f2ef0}")]
    public class Axdzactxctrl : AxHost
    {
        /// <summary>
        /// Typed reference to the COM object. It stays null until AttachInterfaces succeeds, and a
        /// null value is the signal every guard in this class tests before forwarding a call.
        /// </summary>
        private DZACTXLib.Idzactxctrl ocx;
        /// <summary>
        /// Sink object created in CreateSink and handed to the connection point. Keeping it in a
        /// field keeps it reachable for as long as the connection exists.
        /// </summary>
        private AxdzactxctrlEventMulticaster eventMulticaster;
        /// <summary>
        /// Handle on the event connection made in CreateSink and used by DetachSink to disconnect.
        /// It remains null if CreateSink threw before the assignment.
        /// </summary>
        private ConnectionPointCookie cookie;
        /// <summary>
        /// Backing delegates for the five public events, one field per event. Null means no
        /// subscribers. The accessors never change a delegate in place; they build a new combined
        /// delegate and swap the field atomically.
        /// </summary>
        private _dzactxEvents_ZipMajorStatusEventHandler zipMajorStatus;
        private _dzactxEvents_ZipMinorStatusEventHandler zipMinorStatus;
        private _dzactxEvents_ZipMessageCallbackEventHandler zipMessageCallback;
        private _dzactxEvents_ZipRenameCallbackEventHandler zipRenameCallback;
        private _dzactxEvents_ZipMemToMemCallbackEventHandler zipMemToMemCallback;

        /// <summary>
        /// Custom add and remove replace the compiler's default accessors with an explicit
        /// compare-and-swap loop, so concurrent subscribers from different threads cannot lose each
        /// other's handlers and no lock object is needed.
        /// </summary>
        public event _dzactxEvents_ZipMajorStatusEventHandler ZipMajorStatus
        {
            // Retries until the field still holds the delegate the new value was built from, then
            // commits the combined delegate in one atomic write.
            add {
                _dzactxEvents_ZipMajorStatusEventHandler original;
                // Snapshot of the field taken outside the loop. Each retry reuses the value
                // CompareExchange hands back instead of re-reading the field.
                _dzactxEvents_ZipMajorStatusEventHandler current = this.zipMajorStatus;
                do
                {
                    // original is the base the combined delegate is built on; the loop exits only
                    // when the field still held exactly this value at the moment of the swap.
                    original = current;
                    // Delegate.Combine with a null original returns value itself, so the first
                    // subscriber becomes the whole invocation list. Adding the same handler twice
                    // gives two entries and two calls per event.
                    _dzactxEvents_ZipMajorStatusEventHandler combined = (_dzactxEvents_ZipMajorStatusEventHandler)Delegate.Combine(original, value);
                    // CompareExchange writes combined only if the field still equals original, and
                    // returns whatever the field held. Example: thread A reads null and builds A;
                    // thread B commits B first; A's exchange returns B, which differs from null,
                    // so A loops, combines B with A and commits.
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMajorStatusEventHandler>(ref this.zipMajorStatus, combined, original);
                }
                while(current != original);
            }
            // Removal uses the same retry loop as add, so an unsubscribe racing with a subscribe
            // cannot resurrect a removed handler or drop a newly added one.
            remove {
                _dzactxEvents_ZipMajorStatusEventHandler original;
                _dzactxEvents_ZipMajorStatusEventHandler current = this.zipMajorStatus;
                do
                {
                    original = current;
                    // Delegate.Remove takes out the last occurrence of value only. If value was
                    // never added the result equals original and the swap is a harmless no-op;
                    // removing the only handler yields null.
                    _dzactxEvents_ZipMajorStatusEventHandler combined = (_dzactxEvents_ZipMajorStatusEventHandler)Delegate.Remove(original, value);
                    // The swap succeeds only against the exact delegate Remove worked on; if the
                    // field changed meanwhile, the removal is recomputed against the newer list.
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMajorStatusEventHandler>(ref this.zipMajorStatus, combined, original);
                }
                while(current != original);
            }
        }

        /// <summary>
        /// Backed by zipMemToMemCallback, with the same atomic add and remove loops as
        /// ZipMajorStatus. Subscribing only changes the local field and makes no call into the COM
        /// control.
        /// </summary>
        public event _dzactxEvents_ZipMemToMemCallbackEventHandler ZipMemToMemCallback
        {
            add {
                _dzactxEvents_ZipMemToMemCallbackEventHandler original;
                // Starting snapshot for the retry loop; it may be null when nobody has subscribed
                // yet.
                _dzactxEvents_ZipMemToMemCallbackEventHandler current = this.zipMemToMemCallback;
                do
                {
                    original = current;
                    _dzactxEvents_ZipMemToMemCallbackEventHandler combined = (_dzactxEvents_ZipMemToMemCallbackEventHandler)Delegate.Combine(original, value);
                    // If another thread replaced the field between the snapshot and this call, the
                    // field is left untouched and the newer delegate is returned, so the next pass
                    // combines onto it.
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMemToMemCallbackEventHandler>(ref this.zipMemToMemCallback, combined, original);
                }
                while(current != original);
            }
            remove {
                _dzactxEvents_ZipMemToMemCallbackEventHandler original;
                _dzactxEvents_ZipMemToMemCallbackEventHandler current = this.zipMemToMemCallback;
                do
                {
                    original = current;
                    // Removing a handler that is not in the list returns original unchanged, so
                    // the loop ends after one pass without altering the field.
                    _dzactxEvents_ZipMemToMemCallbackEventHandler combined = (_dzactxEvents_ZipMemToMemCallbackEventHandler)Delegate.Remove(original, value);
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMemToMemCallbackEventHandler>(ref this.zipMemToMemCallback, combined, original);
                }
                while(current != original);
            }
        }

        /// <summary>
        /// Backed by zipMessageCallback. Handlers run in the order they were added, because
        /// Delegate.Combine appends new handlers to the end of the invocation list.
        /// </summary>
        public event _dzactxEvents_ZipMessageCallbackEventHandler ZipMessageCallback
        {
            add {
                _dzactxEvents_ZipMessageCallbackEventHandler original;
                _dzactxEvents_ZipMessageCallbackEventHandler current = this.zipMessageCallback;
                do
                {
                    original = current;
                    _dzactxEvents_ZipMessageCallbackEventHandler combined = (_dzactxEvents_ZipMessageCallbackEventHandler)Delegate.Combine(original, value);
                    // The loop condition compares references: a different delegate instance with
                    // the same handlers still counts as a change and forces another pass.
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMessageCallbackEventHandler>(ref this.zipMessageCallback, combined, original);
                }
                while(current != original);
            }
            remove {
                _dzactxEvents_ZipMessageCallbackEventHandler original;
                _dzactxEvents_ZipMessageCallbackEventHandler current = this.zipMessageCallback;
                do
                {
                    original = current;
                    // If the same handler was added twice, one remove takes out only its last
                    // occurrence and the handler still runs once per event.
                    _dzactxEvents_ZipMessageCallbackEventHandler combined = (_dzactxEvents_ZipMessageCallbackEventHandler)Delegate.Remove(original, value);
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMessageCallbackEventHandler>(ref this.zipMessageCallback, combined, original);
                }
                while(current != original);
            }
        }

        /// <summary>
        /// Backed by zipMinorStatus, using the same compare-and-swap accessors; the event argument
        /// type is _dzactxEvents_ZipMinorStatusEvent.
        /// </summary>
        public event _dzactxEvents_ZipMinorStatusEventHandler ZipMinorStatus
        {
            add {
                _dzactxEvents_ZipMinorStatusEventHandler original;
                _dzactxEvents_ZipMinorStatusEventHandler current = this.zipMinorStatus;
                do
                {
                    original = current;
                    _dzactxEvents_ZipMinorStatusEventHandler combined = (_dzactxEvents_ZipMinorStatusEventHandler)Delegate.Combine(original, value);
                    // Contention only costs extra passes: each pass rebuilds combined from the
                    // latest value, so no subscription is lost however many threads race.
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMinorStatusEventHandler>(ref this.zipMinorStatus, combined, original);
                }
                while(current != original);
            }
            remove {
                _dzactxEvents_ZipMinorStatusEventHandler original;
                _dzactxEvents_ZipMinorStatusEventHandler current = this.zipMinorStatus;
                do
                {
                    original = current;
                    // After the last handler is removed the field returns to null, which is what
                    // RaiseOnZipMinorStatus tests to skip the call.
                    _dzactxEvents_ZipMinorStatusEventHandler combined = (_dzactxEvents_ZipMinorStatusEventHandler)Delegate.Remove(original, value);
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipMinorStatusEventHandler>(ref this.zipMinorStatus, combined, original);
                }
                while(current != original);
            }
        }

        /// <summary>
        /// Backed by zipRenameCallback. Add and remove are atomic, but a raise that has already
        /// read the field still invokes the list it read.
        /// </summary>
        public event _dzactxEvents_ZipRenameCallbackEventHandler ZipRenameCallback
        {
            add {
                _dzactxEvents_ZipRenameCallbackEventHandler original;
                _dzactxEvents_ZipRenameCallbackEventHandler current = this.zipRenameCallback;
                do
                {
                    original = current;
                    _dzactxEvents_ZipRenameCallbackEventHandler combined = (_dzactxEvents_ZipRenameCallbackEventHandler)Delegate.Combine(original, value);
                    // A successful exchange returns original, which ends the loop; a failed one
                    // returns the newer value, which becomes original on the next pass.
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipRenameCallbackEventHandler>(ref this.zipRenameCallback, combined, original);
                }
                while(current != original);
            }
            remove {
                _dzactxEvents_ZipRenameCallbackEventHandler original;
                _dzactxEvents_ZipRenameCallbackEventHandler current = this.zipRenameCallback;
                do
                {
                    original = current;
                    _dzactxEvents_ZipRenameCallbackEventHandler combined = (_dzactxEvents_ZipRenameCallbackEventHandler)Delegate.Remove(original, value);
                    // The retry covers a remove that races with another remove of a different
                    // handler; both removals end up applied.
                    current = Interlocked.CompareExchange<_dzactxEvents_ZipRenameCallbackEventHandler>(ref this.zipRenameCallback, combined, original);
                }
                while(current != original);
            }
        }

        /// <summary>
        /// The base constructor receives the control's CLSID as a string and creates the COM
        /// instance from it. The attach and sink overrides below run only after that instance
        /// exists.
        /// </summary>
        public Axdzactxctrl() : base("0e9d0e4f-7ab8-11d1-9400-00a0248f2ef0")
        {
            // Registers About as the about-box handler with AxHost. Because About throws when ocx
            // is null, showing the about box before the control is attached raises
            // InvalidActiveXStateException.
            base.SetAboutBoxDelegate(new AboutBoxDelegate(this.About));
        }

        /// <summary>
        /// Forwards to the COM control's About method. It is virtual, so a subclass can replace the
        /// behaviour without touching the delegate registered in the constructor.
        /// </summary>
        public virtual void About()
        {
            // Same guard as the property accessors; MethodInvoke marks the failed call as a method
            // rather than a property get or set.
            if (this.ocx == null)
            {
                throw new InvalidActiveXStateException("About", ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.About();
        }

        /// <summary>
        /// AxHost calls this once the COM object exists. If the cast fails, the exception is
        /// discarded and ocx stays null, so later calls on the wrapper surface as
        /// InvalidActiveXStateException instead of a cast error.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // A null from GetOcx casts to null without an exception, leaving ocx null just as
                // a failed cast does.
                this.ocx = (DZACTXLib.Idzactxctrl) this.GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Depends on ocx already being set by AttachInterfaces, since the connection is made
        /// against it. Any failure is discarded, so the control then works but raises no events and
        /// cookie stays null.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The sink receives this wrapper so it can route notifications back to it; the
                // RaiseOn methods are internal and reachable from within the assembly.
                this.eventMulticaster = new AxdzactxctrlEventMulticaster(this);
                // Connects the sink to the control's connection point for the _dzactxEvents
                // interface. The constructor throws if the control does not offer that interface,
                // and the catch below absorbs it.
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(DZACTXLib._dzactxEvents));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Undoes CreateSink. It is wrapped in its own catch, so teardown continues even when the
        /// connection was never made or is already gone.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // When CreateSink failed, cookie is null and this line throws
                // NullReferenceException, which the empty catch absorbs like any disconnect error.
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Raises ZipMajorStatus to every subscriber, passing sender and argument through
        /// unchanged. With no subscribers it does nothing. An exception thrown by a handler
        /// propagates to the caller and skips handlers later in the list.
        /// </summary>
        internal void RaiseOnZipMajorStatus(object sender, _dzactxEvents_ZipMajorStatusEvent e)
        {
            if (this.zipMajorStatus != null)
            {
                // A multicast invocation calls each handler in subscription order on the calling
                // thread, so a slow handler delays the ones after it.
                this.zipMajorStatus(sender, e);
            }
        }

        /// <summary>
        /// Same null-checked dispatch for zipMemToMemCallback; an event with no subscribers is
        /// silently ignored.
        /// </summary>
        internal void RaiseOnZipMemToMemCallback(object sender, _dzactxEvents_ZipMemToMemCallbackEvent e)
        {
            if (this.zipMemToMemCallback != null)
            {
                this.zipMemToMemCallback(sender, e);
            }
        }

        /// <summary>
        /// Dispatches ZipMessageCallback. Nothing in this class calls the RaiseOn methods; they run
        /// only when other code in the assembly invokes them.
        /// </summary>
        internal void RaiseOnZipMessageCallback(object sender, _dzactxEvents_ZipMessageCallbackEvent e)
        {
            if (this.zipMessageCallback != null)
            {
                this.zipMessageCallback(sender, e);
            }
        }

        /// <summary>
        /// Dispatches ZipMinorStatus with the _dzactxEvents_ZipMinorStatusEvent argument exactly as
        /// received.
        /// </summary>
        internal void RaiseOnZipMinorStatus(object sender, _dzactxEvents_ZipMinorStatusEvent e)
        {
            if (this.zipMinorStatus != null)
            {
                this.zipMinorStatus(sender, e);
            }
        }

        /// <summary>
        /// Dispatches ZipRenameCallback. Handlers that write into the event argument share the same
        /// instance, so a later handler sees an earlier handler's changes.
        /// </summary>
        internal void RaiseOnZipRenameCallback(object sender, _dzactxEvents_ZipRenameCallbackEvent e)
        {
            if (this.zipRenameCallback != null)
            {
                this.zipRenameCallback(sender, e);
            }
        }

        /// <summary>
        /// Negative dispatch IDs are reserved COM stock-property IDs. The Ctl prefix keeps this
        /// name distinct from the inherited Control.AutoSize, and Hidden keeps the designer from
        /// writing the value into generated code.
        /// </summary>
        [DispId(-500), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlAutoSize
        {
            get
            {
                // Throws with the property name and PropertyGet so the message names the exact
                // failed access; every guarded accessor below follows the same pattern.
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlAutoSize", ActiveXInvokeKind.PropertyGet);
                }
                // The wrapper caches no value, so each read goes to the COM object and reflects
                // changes the control made itself.
                return this.ocx.AutoSize;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CtlAutoSize", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoSize = value;
            }
        }

        /// <summary>
        /// Unlike every other property here, Enabled never throws: it falls back to the inherited
        /// Control state whenever the COM object cannot answer.
        /// </summary>
        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-514)]
        public override bool Enabled
        {
            get
            {
                // Reads from the control only when it is attached and AxHost reports its
                // properties as valid; otherwise base.Enabled answers.
                if (this.ocx != null && base.PropsValid())
                {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set
            {
                // Base is updated first so the Windows Forms state is right even before attach.
                // Example: set false with ocx null, and only base changes; after attach the getter
                // reads ocx.Enabled, which reflects whatever the control holds.
                base.Enabled = value;
                if (this.ocx != null)
                {
                    this.ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// Read-only and hidden from the property grid. ComAliasName records the COM type alias of
        /// the int value, and there is no setter to forward.
        /// </summary>
        [Browsable(false), DispId(-515), ComAliasName("System.Int32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Window
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Window", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Window;
            }
        }

        /// <summary>
        /// Stock property under a reserved negative ID; both get and set require an attached
        /// control.
        /// </summary>
        [DispId(-524), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Valid
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Valid", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Valid;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Valid", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Valid = value;
            }
        }

        /// <summary>
        /// Short-typed setting forwarded unchanged; the wrapper does no range check, so the control
        /// alone decides which values it accepts.
        /// </summary>
        [DispId(40), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ActionDZ
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ActionDZ", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ActionDZ;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ActionDZ", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ActionDZ = value;
            }
        }

        /// <summary>
        /// Boolean option stored only inside the COM control; this wrapper keeps no copy, so
        /// setting it before attach is not possible and throws.
        /// </summary>
        [DispId(0x13), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AddCommentFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AddCommentFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AddCommentFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AddCommentFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AddCommentFlag = value;
            }
        }

        /// <summary>
        /// Read and written through the same guard; no value is remembered here if the set throws.
        /// </summary>
        [DispId(0x15), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AfterDateFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AfterDateFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AfterDateFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AfterDateFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AfterDateFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded directly to the COM object under dispatch ID 3.
        /// </summary>
        [DispId(3), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool BackgroundProcessFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BackgroundProcessFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BackgroundProcessFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("BackgroundProcessFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackgroundProcessFlag = value;
            }
        }

        /// <summary>
        /// String value passed to COM as given; a null or empty string is not filtered by the
        /// wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(20)]
        public virtual string Comment
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Comment", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Comment;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Comment", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Comment = value;
            }
        }

        /// <summary>
        /// Short value with no clamping here; whatever the caller sets reaches the control
        /// unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(8)]
        public virtual short CompressionFactor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CompressionFactor", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CompressionFactor;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("CompressionFactor", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CompressionFactor = value;
            }
        }

        /// <summary>
        /// Boolean option; Hidden keeps it out of designer-generated code, so it has to be set in
        /// code at run time after attach.
        /// </summary>
        [DispId(0x12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ConvertLFtoCRLFFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ConvertLFtoCRLFFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConvertLFtoCRLFFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ConvertLFtoCRLFFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConvertLFtoCRLFFlag = value;
            }
        }

        /// <summary>
        /// Held by the control as a string; the wrapper does no parsing or format checking.
        /// </summary>
        [DispId(0x16), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Date
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Date", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Date;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("Date", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Date = value;
            }
        }

        /// <summary>
        /// Boolean option forwarded as is; reads return the control's current state rather than a
        /// local copy.
        /// </summary>
        [DispId(15), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool DeleteOriginalFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DeleteOriginalFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DeleteOriginalFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DeleteOriginalFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DeleteOriginalFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded under dispatch ID 0x21; the guard is identical to the other settings.
        /// </summary>
        [DispId(0x21), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool DiagnosticFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DiagnosticFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DiagnosticFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DiagnosticFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DiagnosticFlag = value;
            }
        }

        /// <summary>
        /// Flag stored in the control independently of StoreSuffixes; the wrapper does not tie the
        /// two values together.
        /// </summary>
        [DispId(30), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool DontCompressTheseSuffixesFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DontCompressTheseSuffixesFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DontCompressTheseSuffixesFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DontCompressTheseSuffixesFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DontCompressTheseSuffixesFlag = value;
            }
        }

        /// <summary>
        /// Boolean option; a set with ocx null throws before any state changes.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(6)]
        public virtual bool DosifyFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DosifyFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DosifyFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("DosifyFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DosifyFlag = value;
            }
        }

        /// <summary>
        /// String passed to the COM control unchanged; the wrapper neither stores nor transforms
        /// it.
        /// </summary>
        [DispId(0x23), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string EncryptCode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("EncryptCode", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EncryptCode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("EncryptCode", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EncryptCode = value;
            }
        }

        /// <summary>
        /// Flag forwarded independently of EncryptCode; nothing here checks that the two are set
        /// together.
        /// </summary>
        [DispId(0x22), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool EncryptFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("EncryptFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EncryptFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("EncryptFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EncryptFlag = value;
            }
        }

        /// <summary>
        /// Short value readable and writable through the wrapper; a set sends the value straight to
        /// the control.
        /// </summary>
        [DispId(0x27), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ErrorCode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ErrorCode", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ErrorCode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ErrorCode", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ErrorCode = value;
            }
        }

        /// <summary>
        /// Free-form string forwarded unchanged; any splitting or matching happens inside the
        /// control.
        /// </summary>
        [DispId(0x1b), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string ExcludeFollowing
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ExcludeFollowing", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExcludeFollowing;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ExcludeFollowing", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExcludeFollowing = value;
            }
        }

        /// <summary>
        /// Flag kept separate from the ExcludeFollowing string; the wrapper links neither value to
        /// the other.
        /// </summary>
        [DispId(0x1a), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ExcludeFollowingFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ExcludeFollowingFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExcludeFollowingFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ExcludeFollowingFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExcludeFollowingFlag = value;
            }
        }

        /// <summary>
        /// String forwarded as given under dispatch ID 0x2a.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x2a)]
        public virtual string ExtProgTitle
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ExtProgTitle", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExtProgTitle;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ExtProgTitle", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExtProgTitle = value;
            }
        }

        /// <summary>
        /// Boolean option; the wrapper does not relate it to FixHarderFlag, each is set on its own.
        /// </summary>
        [DispId(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FixFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FixFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FixFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FixFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FixFlag = value;
            }
        }

        /// <summary>
        /// Separate boolean from FixFlag under its own dispatch ID; both are forwarded without
        /// interaction.
        /// </summary>
        [DispId(13), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FixHarderFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FixHarderFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FixHarderFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("FixHarderFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FixHarderFlag = value;
            }
        }

        /// <summary>
        /// Boolean option read from and written to the COM object on every access.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x10)]
        public virtual bool GrowExistingFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("GrowExistingFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GrowExistingFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("GrowExistingFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GrowExistingFlag = value;
            }
        }

        /// <summary>
        /// String forwarded unchanged; paired in name with IncludeOnlyFollowingFlag but not linked
        /// by this code.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x19)]
        public virtual string IncludeFollowing
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeFollowing", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncludeFollowing;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeFollowing", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncludeFollowing = value;
            }
        }

        /// <summary>
        /// Boolean forwarded under dispatch ID 0x18; independent of the IncludeFollowing value
        /// here.
        /// </summary>
        [DispId(0x18), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool IncludeOnlyFollowingFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeOnlyFollowingFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncludeOnlyFollowingFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeOnlyFollowingFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncludeOnlyFollowingFlag = value;
            }
        }

        /// <summary>
        /// Boolean option; throws InvalidActiveXStateException on either accessor while the control
        /// is unattached.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x1d)]
        public virtual bool IncludeSysandHiddenFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeSysandHiddenFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncludeSysandHiddenFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeSysandHiddenFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncludeSysandHiddenFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded under dispatch ID 14 with no local state.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(14)]
        public virtual bool IncludeVolumeFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeVolumeFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncludeVolumeFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("IncludeVolumeFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncludeVolumeFlag = value;
            }
        }

        /// <summary>
        /// String forwarded as is; any list format it holds is interpreted by the control, not by
        /// the wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)]
        public virtual string ItemList
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ItemList", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ItemList;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ItemList", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ItemList = value;
            }
        }

        /// <summary>
        /// Boolean forwarded to the control. The ZipMajorStatus event subscription is handled
        /// separately and does not read or change this value.
        /// </summary>
        [DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool MajorStatusFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MajorStatusFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MajorStatusFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MajorStatusFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MajorStatusFlag = value;
            }
        }

        /// <summary>
        /// Int value hidden from the property grid; no bounds check here, so negative values pass
        /// through to the control.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x29)]
        public virtual int MemoryBlockSize
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MemoryBlockSize", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MemoryBlockSize;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MemoryBlockSize", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MemoryBlockSize = value;
            }
        }

        /// <summary>
        /// Boolean forwarded to the control; subscribing to ZipMessageCallback does not set it, and
        /// setting it does not subscribe.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x24)]
        public virtual bool MessageCallbackFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MessageCallbackFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MessageCallbackFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MessageCallbackFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MessageCallbackFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded independently of the ZipMinorStatus event field.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(5)]
        public virtual bool MinorStatusFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MinorStatusFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinorStatusFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MinorStatusFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinorStatusFlag = value;
            }
        }

        /// <summary>
        /// Int value forwarded unchanged; the wrapper does not validate or combine any bits it may
        /// carry.
        /// </summary>
        [DispId(0x25), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int MultiVolumeControl
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MultiVolumeControl", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MultiVolumeControl;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MultiVolumeControl", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MultiVolumeControl = value;
            }
        }

        /// <summary>
        /// Boolean option under dispatch ID 0x1c, independent of NoDirectoryNamesFlag in this
        /// wrapper.
        /// </summary>
        [DispId(0x1c), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool NoDirectoryEntriesFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NoDirectoryEntriesFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NoDirectoryEntriesFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NoDirectoryEntriesFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NoDirectoryEntriesFlag = value;
            }
        }

        /// <summary>
        /// Boolean option under dispatch ID 0x11; forwarded without reference to
        /// NoDirectoryEntriesFlag.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x11)]
        public virtual bool NoDirectoryNamesFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NoDirectoryNamesFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NoDirectoryNamesFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("NoDirectoryNamesFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NoDirectoryNamesFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded to the control; reads always go to the COM object.
        /// </summary>
        [DispId(0x17), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool OldAsLatestFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OldAsLatestFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OldAsLatestFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("OldAsLatestFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OldAsLatestFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded independently of TempPath; the wrapper does not require one when the
        /// other is set.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)]
        public virtual bool PathForTempFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("PathForTempFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PathForTempFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("PathForTempFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PathForTempFlag = value;
            }
        }

        /// <summary>
        /// Boolean distinct from AllQuiet, each with its own dispatch ID and its own forwarding.
        /// </summary>
        [DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool QuietFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("QuietFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.QuietFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("QuietFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.QuietFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded under dispatch ID 7 with the standard null guard.
        /// </summary>
        [DispId(7), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool RecurseFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("RecurseFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RecurseFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("RecurseFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RecurseFlag = value;
            }
        }

        /// <summary>
        /// Boolean forwarded independently of the ZipRenameCallback event field; subscribing does
        /// not change it.
        /// </summary>
        [DispId(0x20), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool RenameCallbackFlag
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("RenameCallbackFlag", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RenameCallbackFlag;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("RenameCallbackFlag", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RenameCallbackFlag = value;
            }
        }

        /// <summary>
        /// String forwarded as given; pairing with DontCompressTheseSuffixesFlag happens, if at
        /// all, inside the control.
        /// </summary>
        [DispId(0x1f), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string StoreSuffixes
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("StoreSuffixes", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.StoreSuffixes;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("StoreSuffixes", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.StoreSuffixes = value;
            }
        }

        /// <summary>
        /// String forwarded unchanged; no path checks or normalisation in the wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(11)]
        public virtual string TempPath
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("TempPath", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TempPath;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("TempPath", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TempPath = value;
            }
        }

        /// <summary>
        /// String forwarded under dispatch ID 1; the wrapper does not check that it names an
        /// existing file.
        /// </summary>
        [DispId(1), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string ZIPFile
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ZIPFile", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZIPFile;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ZIPFile", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ZIPFile = value;
            }
        }

        /// <summary>
        /// String value passed to and from the control without conversion.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x2c)]
        public virtual string ZIPString
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ZIPString", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZIPString;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ZIPString", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ZIPString = value;
            }
        }

        /// <summary>
        /// Int value forwarded unchanged; combinations of values are not checked here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x26)]
        public virtual int ZipSubOptions
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ZipSubOptions", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZipSubOptions;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("ZipSubOptions", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ZipSubOptions = value;
            }
        }

        /// <summary>
        /// Typed as object and hidden from the property grid; the value is handed to the COM object
        /// as given, and the getter returns whatever the control supplies.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x2b)]
        public virtual object MemoryBlock
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MemoryBlock", ActiveXInvokeKind.PropertyGet);
                }
                // The returned object comes straight from the control; the wrapper keeps no
                // reference to it between reads.
                return this.ocx.MemoryBlock;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("MemoryBlock", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MemoryBlock = value;
            }
        }

        /// <summary>
        /// Int value hidden from the property grid; negative or zero values are not rejected by the
        /// wrapper.
        /// </summary>
        [Browsable(false), DispId(0x2d), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int WaitSeconds
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("WaitSeconds", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WaitSeconds;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("WaitSeconds", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WaitSeconds = value;
            }
        }

        /// <summary>
        /// Boolean distinct from QuietFlag, forwarded under dispatch ID 0x2e.
        /// </summary>
        [DispId(0x2e), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AllQuiet
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AllQuiet", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllQuiet;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("AllQuiet", ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AllQuiet = value;
            }
        }

        /// <summary>
        /// Hidden boolean forwarded under dispatch ID 0x2f; the wrapper does not use it when
        /// passing MemoryBlock or ZIPString.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x2f)]
        public virtual bool UseEncodedBinary
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UseEncodedBinary", ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UseEncodedBinary;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new InvalidActiveXStateException("UseEncodedBinary", ActiveXInvokeKind.PropertySet);
                }
                // The last forwarded setter; like the rest, it changes only the control's state
                // and raises no property change event in the wrapper.
                this.ocx.UseEncodedBinary = value;
            }
        }
    }
}
