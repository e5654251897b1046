/*
 * Wraps a hosted ActiveX control in a Windows Forms AxHost so .NET code can drive it through
 * ordinary properties, methods and events. AttachInterfaces casts the hosted object to IDCube and
 * keeps it in ocx. Every member that reaches the control then checks ocx and throws
 * InvalidActiveXStateException while it is null, except BackColor, ForeColor and Font, which fall
 * back to the Control base values. Colours are translated between Color and OLE colour values, and
 * fonts between Font and stdole.StdFont. Enums, numbers, strings and collection objects pass
 * through unchanged. CreateSink links an AxDCubeEventMulticaster to the control's IDCubeEvents
 * connection point and keeps the cookie for DetachSink, and the multicaster calls the internal
 * RaiseOn methods, which raise the public events.
 */
namespace AxDataDynamics.DynamiCube.Interop
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    using System.Runtime.InteropServices;
    using Microsoft.Win32;
    using DataDynamics.DynamiCube.Interop;
    using stdole;


    /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube"]/*' />
    [DesignTimeVisible(true)]
    [System.ComponentModel.DefaultEvent("SelChange")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{6d63f73d-3688-3000-9c0f-00a0c90f29fc}")]
    public class AxDCube : System.Windows.Forms.AxHost
    {


        /// <summary>
        /// Stays null until AttachInterfaces casts the hosted control to IDCube. Every wrapper
        /// member checks it first, so no call reaches the control before it is created or after
        /// that cast fails.
        /// </summary>
        private DataDynamics.DynamiCube.Interop.IDCube ocx;

        /// <summary>
        /// Created in CreateSink. The control's event interface calls into it, and it forwards each
        /// call to the matching RaiseOn method on this class.
        /// </summary>
        private AxDCubeEventMulticaster eventMulticaster = null;
        /// <summary>
        /// Holds the connection-point link made in CreateSink. DetachSink disconnects through it.
        /// It stays null if the connection was never made.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;


        /// <summary>
        /// Initializes a new instance of the <see cref='AxDCube' /> class.
        /// </summary>
        public AxDCube()
            : base("6d63f73d-3688-3000-9c0f-00a0c90f29fc")
        {
            // Connects the designer's About box to the About method below. That method throws if
            // the control is not yet attached.
            SetAboutBoxDelegate(new AboutBoxDelegate(About));
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DataSource"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(41)]
        public virtual string DataSource
        {
            // DesignerSerializationVisibility.Hidden means the form designer does not write this
            // property into generated code, so a design-time value is not replayed through this
            // wrapper at start-up. Bindable(true) marks it as a target for Windows Forms data
            // binding.
            get
            {
                if (ocx == null)
                {
                    // Before the control is attached, property reads fail with
                    // InvalidActiveXStateException instead of returning a default. The same rule
                    // holds for every property and method except BackColor, ForeColor and Font.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataSource", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The interop property is cast to string on the way out. A null or empty value
                // from the control passes through unchanged.
                return (string)this.ocx.DataSource;
            }
            // Apart from the ocx test, the setter does no checking of its own. Whatever string
            // arrives, null included, is handed straight to the control, and only the control
            // decides whether to accept it.
            set
            {
                // The guard is the same as in the getter, but the exception records PropertySet as
                // the invoke kind, so a handler can tell a failed write from a failed read.
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataSource", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The assignment takes effect in the control at once and nothing is queued. Code
                // that must set DataSource early has to wait until AttachInterfaces has filled
                // ocx, because before that this line is never reached.
                this.ocx.DataSource = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeadingsFont"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(42)]
        [ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font HeadingsFont
        {
            // ComAliasName marks the COM-side type as stdole.StdFont, while .NET callers only ever
            // see System.Drawing.Font. The conversion between the two happens on every read and
            // every write.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeadingsFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetFontFromIFont turns the control's OLE font into a System.Drawing.Font. The
                // returned object is separate from the font the control holds, so changing it does
                // not change the control.
                return (System.Drawing.Font)GetFontFromIFont(this.ocx.get_HeadingsFont());
            }
            // The ocx test runs before the conversion, so with no control attached the Font passed
            // in is never converted. Font further down does it the other way round and converts
            // first.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeadingsFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Font is converted to an OLE StdFont first, because the control takes fonts
                // only in that form.
                stdole.StdFont font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                // let_HeadingsFont passes the font object by value rather than by reference, as a
                // put-by-value property setter does.
                this.ocx.let_HeadingsFont(font);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FieldFont"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(43)]
        [ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font FieldFont
        {
            // Follows the same path as HeadingsFont: get_FieldFont returns the OLE font and
            // GetFontFromIFont builds a Font from it. Two reads in a row make two control calls
            // and two conversions.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (System.Drawing.Font)GetFontFromIFont(this.ocx.get_FieldFont());
            }
            // If GetIFontFromFont returns something that is not a StdFont, the cast throws
            // InvalidCastException before let_FieldFont runs, and the control keeps the font it
            // had.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                stdole.StdFont font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                this.ocx.let_FieldFont(font);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.RowAlignment"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(3)]
        public virtual DataDynamics.DynamiCube.Interop.AlignmentConstants RowAlignment
        {
            // An enum needs no translation step, because the interop AlignmentConstants type is
            // used on both sides. That sets it apart from the colour and font properties.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowAlignment;
            }
            // A C# enum can hold any value of its underlying type, so a number cast to
            // AlignmentConstants that matches no named member still reaches the control unchecked.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowAlignment = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.ColAlignment"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(4)]
        public virtual DataDynamics.DynamiCube.Interop.AlignmentConstants ColAlignment
        {
            // This is the column counterpart of RowAlignment and is a separate control property.
            // Setting one does not touch the other through this wrapper.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColAlignment;
            }
            // Forwards the value unchecked in the same way as the RowAlignment setter.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ColAlignment = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.RowStyle"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(5)]
        public virtual DataDynamics.DynamiCube.Interop.HeadingStyles RowStyle
        {
            // RowStyle and ColStyle share the HeadingStyles type, so a value read from one can be
            // assigned to the other without any conversion.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowStyle = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.ColStyle"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(6)]
        public virtual DataDynamics.DynamiCube.Interop.HeadingStyles ColStyle
        {
            // Copying the row style to the columns is just ColStyle = RowStyle. That makes two
            // control calls, a read through RowStyle followed by a write through ColStyle.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ColStyle = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.OutlineIconAlignment"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(7)]
        public virtual DataDynamics.DynamiCube.Interop.OutlineIconAlignment OutlineIconAlignment
        {
            // The property and its enum type share the name OutlineIconAlignment. Inside this
            // class the bare name means the property, which is why the return type is written with
            // its full namespace.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OutlineIconAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OutlineIconAlignment;
            }
            // The enum value is forwarded as given, with no check against the named members.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OutlineIconAlignment", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OutlineIconAlignment = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.GridColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(8)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color GridColor
        {
            // No fallback applies here: unlike BackColor, a read with no control attached throws
            // instead of returning a base value.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control stores colours as OLE colour values (ComAliasName System.UInt32).
                // GetColorFromOleColor maps them back to Color, including system-colour values.
                return AxHost.GetColorFromOleColor(this.ocx.GridColor);
            }
            // Worked example of the colour translation: Color.Red is stored in the control as the
            // OLE value 0x000000FF, with red in the low byte, and a later read turns it back into
            // a Color with R 255, G 0 and B 0.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The reverse mapping. A named system Color becomes the OLE system-colour form
                // rather than a fixed RGB value.
                this.ocx.GridColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.BackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(true)]
        [DispId(-501)]
        [ComAliasName("System.UInt32")]
        public override System.Drawing.Color BackColor
        {
            get
            {
                // PropsValid is checked as well as ocx, so the control is not asked while its
                // persisted properties are still being loaded. Until then the Control base value
                // is returned.
                if ((ocx != null) && this.PropsValid()) return AxHost.GetColorFromOleColor(this.ocx.BackColor);
                // Reached before attachment, and while PropsValid is false. This is why the
                // designer can read BackColor when no control exists.
                return base.BackColor;
            }
            set
            {
                // The base value is always set, so the colour survives even if the control is not
                // attached yet. The control gets the value only when it exists.
                base.BackColor = value;
                // Unlike the other properties, a missing control is not an error here. The value
                // is simply kept on the base class.
                if ((ocx != null)) this.ocx.BackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DCConnect"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(44)]
        public virtual string DCConnect
        {
            // As with the other string properties, the value is fetched from the control on each
            // read and is never cached here.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCConnect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Connection settings go straight to the control. This wrapper keeps no copy of
                // them, so they are lost if the control is recreated.
                return (string)this.ocx.DCConnect;
            }
            // The string is forwarded as is. This wrapper does not parse it, split it or check it
            // in any way.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCConnect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DCConnect = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DCDatabaseName"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(45)]
        public virtual string DCDatabaseName
        {
            // The cast to string does nothing when the interop member already returns a string.
            // Reading before attach fails like every other property.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCDatabaseName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.DCDatabaseName;
            }
            // Like DCConnect, this setting lives only in the control, and the wrapper keeps no
            // shadow value that could be restored later.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCDatabaseName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DCDatabaseName = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.ColCount"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(46)]
        public virtual int ColCount
        {
            // No setter is declared, so assigning ColCount does not compile. The count can only be
            // changed by whatever the control does itself.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Read-only. The count is worked out by the control from its current layout, so it
                // can change after Refresh, pivoting or loading.
                return this.ocx.ColCount;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.CursorStyle"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(9)]
        public virtual DataDynamics.DynamiCube.Interop.CursorStyles CursorStyle
        {
            // Returns the control's CursorStyles value directly. No default is given when the
            // control is absent, in contrast to BackColor and ForeColor.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CursorStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CursorStyle;
            }
            // The enum value is passed on unchecked, as with the other enum setters.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CursorStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CursorStyle = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FieldsBackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(10)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FieldsBackColor
        {
            // Translated from an OLE colour value by the same routine as GridColor. Every other
            // colour property in the class apart from BackColor and ForeColor behaves the same
            // way.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldsBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.FieldsBackColor);
            }
            // An OLE colour value has no alpha channel, so alpha is lost here. For example,
            // Color.FromArgb(128, 0, 0, 255) is written, and a later read returns an opaque colour
            // with A 255 and B 255.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldsBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FieldsBackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FieldsForeColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(11)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FieldsForeColor
        {
            // FieldsForeColor is paired with FieldsBackColor, but the two are separate control
            // properties, and changing one leaves the other as it was.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldsForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.FieldsForeColor);
            }
            // Uses the same Color to OLE colour translation as the other colour setters, so any
            // alpha is dropped here as well.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldsForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FieldsForeColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeadingsForeColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(12)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color HeadingsForeColor
        {
            // HeadingsForeColor is read fresh from the control on every call. A Color obtained
            // earlier is not updated if the control changes.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeadingsForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.HeadingsForeColor);
            }
            // The value goes to the control only after the ocx check, so before attach the colour
            // is not kept anywhere.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeadingsForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeadingsForeColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeadingsBackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(13)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color HeadingsBackColor
        {
            // HeadingsBackColor (DispId 13) and HeaderBackColor (DispId 595) further down are
            // distinct properties, so each has to be set on its own.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeadingsBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.HeadingsBackColor);
            }
            // Only the control keeps this colour. Nothing here copies it to BackColor or to any
            // other property.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeadingsBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeadingsBackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.RowCount"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(47)]
        public virtual int RowCount
        {
            // Like ColCount, this is read-only here and is fetched from the control on every
            // access, so a loop that reads RowCount on each pass makes one control call per pass.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Read-only, like ColCount. It reflects the layout the control currently shows.
                return this.ocx.RowCount;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DCRecordSource"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(48)]
        public virtual string DCRecordSource
        {
            // DCRecordSource, DCConnect, DCDatabaseName and DCConnectType are forwarded one
            // property at a time. The wrapper neither groups nor orders them, so any order the
            // control needs between them is up to the caller.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCRecordSource", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.DCRecordSource;
            }
            // The string reaches the control untouched. Any change in the data shown follows only
            // from what the control does with it.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCRecordSource", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DCRecordSource = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.TotalsBackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(14)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TotalsBackColor
        {
            // Uses the usual OLE colour translation and has no fallback before attach.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalsBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.TotalsBackColor);
            }
            // The alpha of the Color is dropped in translation, as with the other colour setters.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalsBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TotalsBackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.TotalsForeColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(15)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TotalsForeColor
        {
            // A separate control property from TotalsBackColor, read on demand.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalsForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.TotalsForeColor);
            }
            // Written straight through after conversion, with no check of the colour value.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalsForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TotalsForeColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.TotalsFont"]/*' />
        [Bindable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(49)]
        [ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font TotalsFont
        {
            // Same two-step path as the other fonts: get_TotalsFont returns the OLE font, which is
            // then converted to a Font.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalsFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (System.Drawing.Font)GetFontFromIFont(this.ocx.get_TotalsFont());
            }
            // The ocx check comes before the conversion, so no StdFont is built when the control
            // is missing.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalsFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                stdole.StdFont font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                this.ocx.let_TotalsFont(font);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.Version"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(50)]
        public virtual string Version
        {
            // No setter is declared, so Version can only be read. The string comes from the
            // control on every call, and reading it before attach throws rather than returning an
            // empty string.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.Version;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.GridStyle"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(16)]
        public virtual DataDynamics.DynamiCube.Interop.GridStyles GridStyle
        {
            // GridStyles is forwarded without translation. GridColor is a separate property, and
            // the wrapper does not link the two.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridStyle;
            }
            // The enum value is passed on unchecked.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridStyle = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.ForeColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(true)]
        [DispId(-513)]
        [ComAliasName("System.UInt32")]
        public override System.Drawing.Color ForeColor
        {
            get
            {
                // Same rule as BackColor. The control's value is used only once it is attached and
                // its properties are valid; otherwise the base value is used.
                if ((ocx != null) && this.PropsValid()) return AxHost.GetColorFromOleColor(this.ocx.ForeColor);
                return base.ForeColor;
            }
            set
            {
                // As with BackColor, the base ForeColor is set first so the value is kept when
                // there is no control.
                base.ForeColor = value;
                if ((ocx != null)) this.ocx.ForeColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.AllowFiltering"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(17)]
        public virtual bool AllowFiltering
        {
            // AllowFiltering is a plain bool forwarded in both directions. The Filter and
            // InvalidFilter events below come from the control's event interface, not from this
            // setter.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowFiltering", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllowFiltering;
            }
            // Setting the flag raises no event in this class.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowFiltering", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AllowFiltering = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.AllowUserPivotFields"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(1)]
        public virtual bool AllowUserPivotFields
        {
            // This property is connected to the Pivot event only through the control itself. The
            // setter raises nothing on its own.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowUserPivotFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllowUserPivotFields;
            }
            // The bool is forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowUserPivotFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AllowUserPivotFields = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.LeftMargin"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(18)]
        public virtual float LeftMargin
        {
            // The margins are float in both directions with no unit conversion, so the number read
            // back is in whatever unit the control uses.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LeftMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LeftMargin;
            }
            // There is no range check, so a negative value or NaN is passed to the control
            // unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LeftMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LeftMargin = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.RightMargin"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(19)]
        public virtual float RightMargin
        {
            // RightMargin follows the same float pass-through as LeftMargin.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RightMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RightMargin;
            }
            // The value is not compared with LeftMargin or with any page width here.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RightMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RightMargin = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.TopMargin"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(20)]
        public virtual float TopMargin
        {
            // TopMargin is another float read straight from the control.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TopMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TopMargin;
            }
            // Forwarded unchecked, like the other margins.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TopMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TopMargin = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.BottomMargin"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(21)]
        public virtual float BottomMargin
        {
            // BottomMargin is a float with no conversion applied.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BottomMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BottomMargin;
            }
            // Whatever float is given, the control receives it as is.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BottomMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BottomMargin = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeaderMargin"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(22)]
        public virtual float HeaderMargin
        {
            // HeaderMargin is kept separately from TopMargin. Reading one tells nothing about the
            // other through this wrapper.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HeaderMargin;
            }
            // The float is forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeaderMargin = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FooterMargin"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(23)]
        public virtual float FooterMargin
        {
            // FooterMargin is paired with HeaderMargin and, like it, is a plain float
            // pass-through.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FooterMargin;
            }
            // No check against BottomMargin is made here.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FooterMargin = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FooterCaption"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(51)]
        public virtual string FooterCaption
        {
            // FooterCaption is cast to string on the way out, like the other string properties.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.FooterCaption;
            }
            // The caption text is forwarded untouched. The wrapper does no formatting or trimming.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FooterCaption = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeaderCaption"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(52)]
        public virtual string HeaderCaption
        {
            // HeaderCaption is read from the control each time and is never cached.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.HeaderCaption;
            }
            // The text goes to the control as given.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeaderCaption = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeaderJustification"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(24)]
        public virtual DataDynamics.DynamiCube.Interop.Justification HeaderJustification
        {
            // The Justification enum is shared with FooterJustification, so values can be copied
            // between the two directly.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderJustification", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HeaderJustification;
            }
            // The enum value is not checked against the named members.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderJustification", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeaderJustification = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FooterJustification"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(25)]
        public virtual DataDynamics.DynamiCube.Interop.Justification FooterJustification
        {
            // A separate control property from HeaderJustification.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterJustification", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FooterJustification;
            }
            // Forwarded unchecked.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterJustification", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FooterJustification = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.ColPageBreak"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(26)]
        public virtual short ColPageBreak
        {
            // The type is short on both sides. Assigning an int needs an explicit cast, and in an
            // unchecked context (short)40000 wraps to -25536 before the control sees it.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColPageBreak", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColPageBreak;
            }
            // The value is not checked against ColCount or against any page count.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColPageBreak", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ColPageBreak = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.RowPageBreak"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(27)]
        public virtual short RowPageBreak
        {
            // Also a short. For example, (short)70000 in an unchecked context becomes 4464 before
            // this setter is even called.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowPageBreak", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowPageBreak;
            }
            // Forwarded without any range check.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowPageBreak", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowPageBreak = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.ColHeadingsOnEveryPage"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(28)]
        public virtual bool ColHeadingsOnEveryPage
        {
            // ColHeadingsOnEveryPage is a bool read straight from the control.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColHeadingsOnEveryPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColHeadingsOnEveryPage;
            }
            // Stored only in the control, with no effect on this wrapper.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColHeadingsOnEveryPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ColHeadingsOnEveryPage = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.RowHeadingsOnEveryPage"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(29)]
        public virtual bool RowHeadingsOnEveryPage
        {
            // The row counterpart of ColHeadingsOnEveryPage and a separate property.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowHeadingsOnEveryPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowHeadingsOnEveryPage;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowHeadingsOnEveryPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowHeadingsOnEveryPage = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.Font"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [Browsable(true)]
        [DispId(-512)]
        [ComAliasName("stdole.StdFont")]
        public override System.Drawing.Font Font
        {
            get
            {
                // Font follows the same fallback as the colour overrides. It uses the base Font
                // until the control is attached and PropsValid is true.
                if ((ocx != null) && this.PropsValid()) return (System.Drawing.Font)GetFontFromIFont(this.ocx.get_Font());
                return base.Font;
            }
            set
            {
                // The conversion to StdFont runs before anything else, even when the control is
                // absent. If the conversion throws, base.Font is left unchanged.
                stdole.StdFont font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                // The base Font is updated before the control, so both hold the same font after a
                // successful call.
                base.Font = value;
                // let_Font is used because the control takes an OLE font by value. With no
                // control, only the base font changes.
                if ((ocx != null)) this.ocx.let_Font(font);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DCOptions"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(53)]
        public virtual object DCOptions
        {
            // DCOptions is typed as object because the interop member is. Any value may come back,
            // including null.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCOptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returned untyped, as the control's own interface declares it. The caller must
                // know what the control puts in it.
                return this.ocx.DCOptions;
            }
            // Any object is accepted at compile time, so a value of the wrong kind shows up only
            // when the control receives it.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCOptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DCOptions = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.AutoDataRefresh"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(54)]
        public virtual bool AutoDataRefresh
        {
            // This wrapper only forwards the flag. It never calls RefreshData or RecalcData on its
            // own when the flag is set.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoDataRefresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoDataRefresh;
            }
            // Setting the flag does not start a refresh from this class.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoDataRefresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoDataRefresh = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PageFieldsWrap"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(6787)]
        public virtual bool PageFieldsWrap
        {
            // PageFieldsWrap is a bool pass-through, unrelated in this class to the PageFields
            // collection.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageFieldsWrap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PageFieldsWrap;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageFieldsWrap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PageFieldsWrap = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.IncludeColorsInPrintout"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(606)]
        public virtual bool IncludeColorsInPrintout
        {
            // This property is separate from the includeColors argument of ExportToExcel and
            // ExportToHTML. The wrapper does not pass one to the other.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IncludeColorsInPrintout", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IncludeColorsInPrintout;
            }
            // The bool is forwarded without further action.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IncludeColorsInPrintout", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IncludeColorsInPrintout = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PrinterColumnSpacing"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(30)]
        public virtual float PrinterColumnSpacing
        {
            // PrinterColumnSpacing is a float with no unit conversion, like the margins.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterColumnSpacing", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrinterColumnSpacing;
            }
            // Negative values and NaN are not rejected here.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterColumnSpacing", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrinterColumnSpacing = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DCConnectType"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(32)]
        public virtual DataDynamics.DynamiCube.Interop.DCConnectTypes DCConnectType
        {
            // The DCConnectTypes enum is forwarded untouched.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCConnectType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DCConnectType;
            }
            // Changing the connect type does not clear or re-send DCConnect or the other
            // connection properties. Each one stays as the control holds it.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCConnectType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DCConnectType = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DCQueryTimeOut"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(2)]
        public virtual int DCQueryTimeOut
        {
            // An int with no unit conversion: a value of 30 reaches the control as 30.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCQueryTimeOut", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DCQueryTimeOut;
            }
            // Zero and negative values are not rejected by this wrapper.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DCQueryTimeOut", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DCQueryTimeOut = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SQLYearPart"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(58)]
        public virtual string SQLYearPart
        {
            // The four string properties SQLYearPart, SQLQuarterPart, SQLMonthPart and SQLWeekPart
            // are each stored and returned by the control on its own. This wrapper builds nothing
            // from them.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLYearPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.SQLYearPart;
            }
            // The string is forwarded as given, with no check of its content.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLYearPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SQLYearPart = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SQLQuarterPart"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(59)]
        public virtual string SQLQuarterPart
        {
            // SQLQuarterPart is read from the control each time.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLQuarterPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.SQLQuarterPart;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLQuarterPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SQLQuarterPart = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SQLMonthPart"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(60)]
        public virtual string SQLMonthPart
        {
            // SQLMonthPart is read from the control on every access.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLMonthPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.SQLMonthPart;
            }
            // The text reaches the control untouched.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLMonthPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SQLMonthPart = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SQLWeekPart"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(61)]
        public virtual string SQLWeekPart
        {
            // SQLWeekPart is a string pass-through like the other three.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLWeekPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.SQLWeekPart;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SQLWeekPart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SQLWeekPart = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.BorderStyle"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(-504)]
        public virtual DataDynamics.DynamiCube.Interop.BorderStyleConstants BorderStyle
        {
            // BorderStyle is a new virtual member typed with the interop BorderStyleConstants. It
            // talks only to the control and changes no Windows Forms border setting.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            // The enum value is passed on unchecked.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderStyle = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SelStartCol"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(62)]
        public virtual int SelStartCol
        {
            // SelStartCol, SelStartRow, SelEndCol and SelEndRow are not Bindable. Each is read
            // from the control on its own, so reading all four takes four control calls.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelStartCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelStartCol;
            }
            // Moving a selection means four separate assignments, one per bound. The control sees
            // each intermediate state between them, because the wrapper does not batch the calls.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelStartCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelStartCol = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SelStartRow"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(63)]
        public virtual int SelStartRow
        {
            // Read straight from the control, with no check against RowCount.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelStartRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelStartRow;
            }
            // The row index is forwarded unchecked.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelStartRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelStartRow = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SelEndCol"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(64)]
        public virtual int SelEndCol
        {
            // No comparison with SelStartCol is made here.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelEndCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelEndCol;
            }
            // The value reaches the control as given, even if it is smaller than SelStartCol.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelEndCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelEndCol = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.SelEndRow"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(65)]
        public virtual int SelEndRow
        {
            // The last of the four selection bounds, read on demand.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelEndRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelEndRow;
            }
            // Forwarded unchecked, like the other selection bounds.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelEndRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelEndRow = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.AllowSplitters"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(33)]
        public virtual bool AllowSplitters
        {
            // AllowSplitters is a bool forwarded in both directions.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowSplitters", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AllowSplitters;
            }
            // Stored only in the control.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowSplitters", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AllowSplitters = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.QueryByPass"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(34)]
        public virtual bool QueryByPass
        {
            // QueryByPass is a bool pass-through. This wrapper does not consult it before raising
            // BeforeQuery.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryByPass", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.QueryByPass;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryByPass", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.QueryByPass = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DataPath"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(66)]
        public virtual string DataPath
        {
            // DataPath is not Bindable, unlike DataSource, but the string itself passes through in
            // the same way.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.DataPath;
            }
            // The path is handed to the control untouched. No file-system check happens here.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DataPath = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DataNotAvailableCaption"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(40)]
        public virtual string DataNotAvailableCaption
        {
            // DataNotAvailableCaption is read from the control each time.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataNotAvailableCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.DataNotAvailableCaption;
            }
            // The caption text is forwarded as given.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataNotAvailableCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DataNotAvailableCaption = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.Fields"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(200)]
        public virtual DataDynamics.DynamiCube.Interop.Fields Fields
        {
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Fields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the control's own Fields collection object. Any change made through it
                // acts on the live control.
                return this.ocx.Fields;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.RowFields"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(201)]
        public virtual DataDynamics.DynamiCube.Interop.Fields RowFields
        {
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // As with Fields, this is the control's live collection, here for the fields
                // placed as rows.
                return this.ocx.RowFields;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.ColFields"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(202)]
        public virtual DataDynamics.DynamiCube.Interop.Fields ColFields
        {
            // Browsable(false) keeps these collection properties out of the property grid. No
            // setter is declared, so callers can work with a collection's contents but cannot
            // replace it through this wrapper.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColFields;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DataFields"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(203)]
        public virtual DataDynamics.DynamiCube.Interop.Fields DataFields
        {
            // DataFields returns the control's collection object directly, with no wrapping or
            // copying here.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DataFields;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HiddenFields"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(205)]
        public virtual DataDynamics.DynamiCube.Interop.Fields HiddenFields
        {
            // HiddenFields is another read-only collection getter that goes straight to the
            // control.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HiddenFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HiddenFields;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PageFields"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispId(531)]
        public virtual DataDynamics.DynamiCube.Interop.Fields PageFields
        {
            // PageFields has no link in this class to PageFieldsVisible or PageFieldsWrap. Each is
            // a separate control member.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageFields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PageFields;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PageFieldsVisible"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(534)]
        public virtual bool PageFieldsVisible
        {
            // PageFieldsVisible is a bool read from the control.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageFieldsVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PageFieldsVisible;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageFieldsVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PageFieldsVisible = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PrinterOrientation"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(547)]
        public virtual DataDynamics.DynamiCube.Interop.PrtOrientation PrinterOrientation
        {
            // PrtOrientation is an interop enum. Nothing here maps it to any Windows Forms
            // printing type.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterOrientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrinterOrientation;
            }
            // The enum value is passed on unchecked.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterOrientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrinterOrientation = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.CubeBackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Bindable(true)]
        [DispId(591)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color CubeBackColor
        {
            // CubeBackColor uses the usual OLE colour translation and has no fallback before
            // attach.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CubeBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.CubeBackColor);
            }
            // Alpha is dropped on the way to the control.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CubeBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CubeBackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FilteredFieldBackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(592)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FilteredFieldBackColor
        {
            // FilteredFieldBackColor is not Bindable, but it converts in the same way as the other
            // colours.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilteredFieldBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.FilteredFieldBackColor);
            }
            // Written through after the Color to OLE translation.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilteredFieldBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FilteredFieldBackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FilteredFieldForeColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(593)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FilteredFieldForeColor
        {
            // Read and translated on every access.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilteredFieldForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.FilteredFieldForeColor);
            }
            // The alpha channel is lost in translation, as with every colour setter here.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilteredFieldForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FilteredFieldForeColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FilteredFieldFont"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(594)]
        [ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font FilteredFieldFont
        {
            // Same font path as the others: get_FilteredFieldFont, then GetFontFromIFont.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilteredFieldFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (System.Drawing.Font)GetFontFromIFont(this.ocx.get_FilteredFieldFont());
            }
            // The conversion runs only after the ocx check has passed.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilteredFieldFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                stdole.StdFont font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                this.ocx.let_FilteredFieldFont(font);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeaderBackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(595)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color HeaderBackColor
        {
            // Not to be confused with HeadingsBackColor, which is a separate property with its own
            // DispId.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.HeaderBackColor);
            }
            // Translated to an OLE colour value before it is written.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeaderBackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeaderForeColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(596)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color HeaderForeColor
        {
            // HeaderForeColor is read from the control on demand.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.HeaderForeColor);
            }
            // Forwarded after the colour translation.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeaderForeColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.HeaderFont"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(597)]
        [ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font HeaderFont
        {
            // HeaderFont is separate from HeadingsFont. Each converts through its own get_ and
            // let_ pair.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (System.Drawing.Font)GetFontFromIFont(this.ocx.get_HeaderFont());
            }
            // The StdFont is built only once the control exists.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                stdole.StdFont font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                this.ocx.let_HeaderFont(font);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FooterBackColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(598)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FooterBackColor
        {
            // FooterBackColor is translated from an OLE colour value on each read.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.FooterBackColor);
            }
            // Written through after translation, with alpha dropped.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FooterBackColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FooterForeColor"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(599)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FooterForeColor
        {
            // Read from the control each time.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.FooterForeColor);
            }
            // Forwarded after the colour translation.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FooterForeColor = AxHost.GetOleColorFromColor(value);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.FooterFont"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(600)]
        [ComAliasName("stdole.StdFont")]
        public virtual System.Drawing.Font FooterFont
        {
            // FooterFont follows the same conversion path as the other font properties.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (System.Drawing.Font)GetFontFromIFont(this.ocx.get_FooterFont());
            }
            // The conversion happens only after the ocx check.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FooterFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                stdole.StdFont font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
                this.ocx.let_FooterFont(font);
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.LoadProgressNotifyDelay"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(605)]
        public virtual int LoadProgressNotifyDelay
        {
            // LoadProgressNotifyDelay shares part of its name with the LoadProgress event, but
            // this wrapper does not use it when raising LoadProgress.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadProgressNotifyDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LoadProgressNotifyDelay;
            }
            // The int is forwarded unchecked, so zero or negative values reach the control.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadProgressNotifyDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LoadProgressNotifyDelay = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PrintRowFieldNames"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(554)]
        public virtual bool PrintRowFieldNames
        {
            // PrintRowFieldNames is a bool read from the control.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintRowFieldNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintRowFieldNames;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintRowFieldNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintRowFieldNames = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PrintColFieldNames"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(555)]
        public virtual bool PrintColFieldNames
        {
            // The column counterpart of PrintRowFieldNames and a separate property.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintColFieldNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintColFieldNames;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintColFieldNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintColFieldNames = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.DriverPrompt"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(557)]
        public virtual short DriverPrompt
        {
            // DriverPrompt is a short, like the page-break properties, so an int must be cast
            // before it can be assigned.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DriverPrompt", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DriverPrompt;
            }
            // No range check happens here.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DriverPrompt", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DriverPrompt = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.Password"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(571)]
        public virtual string Password
        {
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Passed to and from the control as plain text. This wrapper does nothing more
                // with it.
                return (string)this.ocx.Password;
            }
            // DesignerSerializationVisibility.Hidden keeps a value typed in the designer out of
            // the form's generated code through this property.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Password = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.MousePointer"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-521)]
        public virtual DataDynamics.DynamiCube.Interop.MousePointerConstants MousePointer
        {
            // MousePointer goes only to the control. Reading or setting it has no link in this
            // class to the Cursor property that Windows Forms controls have.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            // The enum value is forwarded unchecked, and Cursor is left as it was.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PrinterSizeToFit"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(574)]
        public virtual bool PrinterSizeToFit
        {
            // PrinterSizeToFit is a bool read from the control.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterSizeToFit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrinterSizeToFit;
            }
            // Forwarded unchanged.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterSizeToFit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrinterSizeToFit = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/class[@name="AxDCube.PrinterJobName"]/*' />
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(611)]
        public virtual string PrinterJobName
        {
            // PrinterJobName is a string read from the control each time.
            get
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterJobName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return (string)this.ocx.PrinterJobName;
            }
            // The job name is handed over as given.
            set
            {
                if (ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrinterJobName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrinterJobName = value;
            }
        }


        /// <include file='doc\axdcube.xml' path='doc/event[@name="SelChange"]/*' />
        public event System.EventHandler SelChange;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="KeyPressEvent"]/*' />
        public event KeyPressEventHandler KeyPressEvent;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="KeyDownEvent"]/*' />
        public event KeyDownEventHandler KeyDownEvent;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="KeyUpEvent"]/*' />
        public event KeyUpEventHandler KeyUpEvent;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="ClickEvent"]/*' />
        public event System.EventHandler ClickEvent;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="DblClick"]/*' />
        public event System.EventHandler DblClick;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="MouseDownEvent"]/*' />
        public event MouseDownEventHandler MouseDownEvent;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="MouseMoveEvent"]/*' />
        public event MouseMoveEventHandler MouseMoveEvent;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="MouseUpEvent"]/*' />
        public event MouseUpEventHandler MouseUpEvent;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="FetchAttributes"]/*' />
        public event FetchAttributesEventHandler FetchAttributes;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="Error"]/*' />
        public event ErrorEventHandler Error;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="QueryCompleted"]/*' />
        public event System.EventHandler QueryCompleted;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="Pivot"]/*' />
        public event System.EventHandler Pivot;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="Filter"]/*' />
        public event System.EventHandler Filter;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="LoadCompleted"]/*' />
        public event System.EventHandler LoadCompleted;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="FetchData"]/*' />
        public event System.EventHandler FetchData;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="Expand"]/*' />
        public event ExpandEventHandler Expand;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="LoadProgress"]/*' />
        public event LoadProgressEventHandler LoadProgress;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="InvalidFilter"]/*' />
        public event System.EventHandler InvalidFilter;


        /// <include file='doc\axdcube.xml' path='doc/event[@name="BeforeQuery"]/*' />
        public event BeforeQueryEventHandler BeforeQuery;


        /// <include file='doc\axdcube.xml' path='doc/method[@name="Save"]/*' />
        public virtual bool Save(string fileName, DataDynamics.DynamiCube.Interop.SaveOptions options)
        {
            // Methods use MethodInvoke as the invoke kind in this exception, so a handler can tell
            // a failed method call from a failed property access.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Save", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // The interop result is cast to bool. A failed save or load shows up as false or as a
            // COM exception, depending on the control.
            bool result =(bool)this.ocx.Save(fileName, options);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="Load"]/*' />
        public virtual bool Load(string fileName)
        {
            // After a Load, properties such as RowCount, ColCount and the Fields collections are
            // read fresh from the control, because this wrapper caches none of them.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Load", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // Same handling as Save. The control decides whether a bad file gives false or an
            // exception.
            bool result =(bool)this.ocx.Load(fileName);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_ColHeading"]/*' />
        public virtual object ColHeading(int column, int depth)
        {
            // The method is named ColHeading, but the exception reports get_ColHeading, the name
            // of the interop member it forwards to.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColHeading", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // Returns the heading value as the control gives it, untyped. depth picks the level
            // when headings are nested.
            object result =this.ocx.get_ColHeading(column, depth);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_RowHeading"]/*' />
        public virtual object RowHeading(int row, int depth)
        {
            // As with ColHeading, the exception carries the interop name get_RowHeading, not
            // RowHeading.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowHeading", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // Whatever the control returns is boxed as object, so a caller must check its type
            // before casting.
            object result =this.ocx.get_RowHeading(row, depth);
            return result;

        }


        /// <summary>
        /// Value of the data cell at row and column, as gbrisaNexValue reads it.
        /// </summary>
        public virtual object DataValue(int row, int column)
        {
            // There is no ocx check here. gbrisaNexValue makes it and throws under its own name.
            // The double is boxed: a cell holding 12.5 comes back as an object containing the
            // double 12.5, so (double)DataValue(r, c) works while (int)DataValue(r, c) throws
            // InvalidCastException.
            return this.gbrisaNexValue(row, column);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="AddRow"]/*' />
        public virtual void AddRow(object record)
        {
            // AddRow and AddRowEx both take a single untyped record and forward it. This wrapper
            // makes no difference between them.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // The record goes to the control untouched. Its expected shape is set by the control,
            // not checked here.
            this.ocx.AddRow(record);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="About"]/*' />
        public virtual void About()
        {
            // This check also guards the designer's About box, which calls this method through the
            // delegate set in the constructor.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("About", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.About();

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="CalcHit"]/*' />
        public virtual DataDynamics.DynamiCube.Interop.HitRecord CalcHit()
        {
            // CalcHit takes no position argument, so the control alone decides what the returned
            // HitRecord describes.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CalcHit", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // Whatever HitRecord the control reports is returned as is.
            DataDynamics.DynamiCube.Interop.HitRecord result =this.ocx.CalcHit();
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="AddRowEx"]/*' />
        public virtual void AddRowEx(object record)
        {
            // Forwards the untyped record in the same way as AddRow, with no check.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddRowEx", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.AddRowEx(record);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_NextCol"]/*' />
        public virtual int get_NextCol(int column)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_NextCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // get_NextCol and GetNextCol below both exist and forward to separate entries on the
            // control interface. Keep both so callers of either name keep working.
            int result =this.ocx.get_NextCol(column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_NextRow"]/*' />
        public virtual int get_NextRow(int row)
        {
            // The row counterpart of get_NextCol. It likewise has a separately named twin,
            // GetNextRow, which forwards to a different control member.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_NextRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.get_NextRow(row);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_ColDepth"]/*' />
        public virtual int get_ColDepth(int column)
        {
            // Twin of GetColDepth below. The two forward to different control members, so their
            // results match only as far as the control makes them match.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColDepth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.get_ColDepth(column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_RowDepth"]/*' />
        public virtual int get_RowDepth(int row)
        {
            // Twin of GetRowDepth. It is forwarded on its own, with no shared code.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowDepth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.get_RowDepth(row);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="_PropSheet"]/*' />
        public virtual void _PropSheet()
        {
            // The underscore form takes no options, while PropSheet below passes an int options
            // value through.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("_PropSheet", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx._PropSheet();

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="_DDRenderToCanvas"]/*' />
        public virtual void _DDRenderToCanvas(object pPrinter, object pPages)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("_DDRenderToCanvas", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // The printer and page objects are passed through untyped.
            this.ocx._DDRenderToCanvas(pPrinter, pPages);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="PropSheet"]/*' />
        public virtual void PropSheet(int options)
        {
            // The options value is forwarded as is. No flags are checked or combined here.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PropSheet", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.PropSheet(options);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="SetPreviewColumnWidth"]/*' />
        public virtual void SetPreviewColumnWidth(int column, int width)
        {
            // Neither the column index nor the width is checked before it reaches the control.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPreviewColumnWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.SetPreviewColumnWidth(column, width);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetPreviewColumnWidth"]/*' />
        public virtual int GetPreviewColumnWidth(int column)
        {
            // Looping over GetPreviewColumnCount and calling GetPreviewColumnWidth for each column
            // takes one control call per column plus one for the count, so 10 columns cost 11
            // calls.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPreviewColumnWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetPreviewColumnWidth(column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetPreviewColumnCount"]/*' />
        public virtual int GetPreviewColumnCount()
        {
            // The count is read fresh each time. A caller that loops should read it once.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPreviewColumnCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetPreviewColumnCount();
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_TextValue"]/*' />
        public virtual string get_TextValue(int row, int column)
        {
            // Returns the cell as text, whereas gbrisaNexValue returns a double for the same row
            // and column pair.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TextValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            string result =this.ocx.get_TextValue(row, column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="EnsureVisible"]/*' />
        public virtual void EnsureVisible(int row, int column)
        {
            // The row and column go to the control unchecked.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnsureVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.EnsureVisible(row, column);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="ExpandRow"]/*' />
        public virtual void ExpandRow(int rowIndex, int fieldPosition, bool expand)
        {
            // The expand flag is passed through as is. IsRowHeadingExpanded reads the state back
            // for the same rowIndex and fieldPosition pair.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExpandRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.ExpandRow(rowIndex, fieldPosition, expand);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="ExpandColumn"]/*' />
        public virtual void ExpandColumn(int columnIndex, int fieldPosition, bool expand)
        {
            // This is the column form of ExpandRow, and IsColumnHeadingExpanded reads the state
            // back.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExpandColumn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.ExpandColumn(columnIndex, fieldPosition, expand);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="IsRowHeadingExpanded"]/*' />
        public virtual bool IsRowHeadingExpanded(int rowIndex, int fieldPosition)
        {
            // Each call asks the control, so the answer reflects any ExpandRow made just before
            // it.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsRowHeadingExpanded", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            bool result =this.ocx.IsRowHeadingExpanded(rowIndex, fieldPosition);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="IsColumnHeadingExpanded"]/*' />
        public virtual bool IsColumnHeadingExpanded(int columnIndex, int fieldPosition)
        {
            // The column counterpart of IsRowHeadingExpanded.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsColumnHeadingExpanded", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            bool result =this.ocx.IsColumnHeadingExpanded(columnIndex, fieldPosition);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetMaxColDepth"]/*' />
        public virtual int GetMaxColDepth()
        {
            // Depths returned by get_ColDepth or GetColDepth can be compared with this maximum.
            // The wrapper does not clamp them.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMaxColDepth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetMaxColDepth();
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetMaxRowDepth"]/*' />
        public virtual int GetMaxRowDepth()
        {
            // The row counterpart of GetMaxColDepth, read on each call.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMaxRowDepth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetMaxRowDepth();
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="IsColumnHasTotal"]/*' />
        public virtual bool IsColumnHasTotal(int columnIndex)
        {
            // The column index is forwarded unchecked.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsColumnHasTotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            bool result =this.ocx.IsColumnHasTotal(columnIndex);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="IsRowHasTotal"]/*' />
        public virtual bool IsRowHasTotal(int rowIndex)
        {
            // The row index is forwarded unchecked.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsRowHasTotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            bool result =this.ocx.IsRowHasTotal(rowIndex);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="ExportToExcel"]/*' />
        public virtual void ExportToExcel(string fileName)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportToExcel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // This overload fixes the export options: totals, formatted numbers and colours are
            // included, and repeated row and column headings are not merged.
            this.ocx.ExportToExcel(fileName, true, true, true, false);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="ExportToExcel"]/*' />
        public virtual void ExportToExcel(string fileName, bool includeTotals, bool exportFormattedNumbers, bool includeColors, bool mergeSameRowsAndColumns)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportToExcel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // The caller chooses every option here. The arguments are passed in the same order the
            // control expects.
            this.ocx.ExportToExcel(fileName, includeTotals, exportFormattedNumbers, includeColors, mergeSameRowsAndColumns);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="ExportToHTML"]/*' />
        public virtual void ExportToHTML(string fileName)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportToHTML", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // Same fixed options as the short ExportToExcel overload: totals, formatting and
            // colours on, merging off.
            this.ocx.ExportToHTML(fileName, true, true, true, false);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="ExportToHTML"]/*' />
        public virtual void ExportToHTML(string fileName, bool includeTotals, bool exportFormattedNumbers, bool includeColors, bool mergeSameRowsAndColumns)
        {
            // The full-option HTML export. ExportToHTML(f) does the same as ExportToHTML(f, true,
            // true, true, false).
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportToHTML", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.ExportToHTML(fileName, includeTotals, exportFormattedNumbers, includeColors, mergeSameRowsAndColumns);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetDataFieldFromColumn"]/*' />
        public virtual DataDynamics.DynamiCube.Interop.Field GetDataFieldFromColumn(int columnIndex)
        {
            // Whatever Field the control reports for the column is returned, with no null check
            // here.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDataFieldFromColumn", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            DataDynamics.DynamiCube.Interop.Field result =this.ocx.GetDataFieldFromColumn(columnIndex);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="PerformanceDlg"]/*' />
        public virtual void PerformanceDlg()
        {
            // The dialog is opened by the control, and this method just forwards the call.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PerformanceDlg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.PerformanceDlg();

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetNextCol"]/*' />
        public virtual int GetNextCol(int column)
        {
            // Twin of get_NextCol, forwarded to its own control member.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetNextCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetNextCol(column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetNextRow"]/*' />
        public virtual int GetNextRow(int row)
        {
            // Twin of get_NextRow.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetNextRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetNextRow(row);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetColDepth"]/*' />
        public virtual int GetColDepth(int column)
        {
            // Twin of get_ColDepth.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetColDepth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetColDepth(column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="GetRowDepth"]/*' />
        public virtual int GetRowDepth(int row)
        {
            // Twin of get_RowDepth.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRowDepth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.GetRowDepth(row);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="Refresh"]/*' />
        public virtual void Refresh()
        {
            // Declared virtual without override, so this hides Control.Refresh. A call through an
            // AxDCube reference reaches the control's Refresh, while a call through a Control
            // reference runs the Windows Forms repaint instead.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Refresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.Refresh();

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="PrintPreview"]/*' />
        public virtual void PrintPreview()
        {
            // PrintPreview forwards with no arguments. Print settings such as the margins and
            // PrinterOrientation are whatever the control holds at the time of the call.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPreview", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.PrintPreview();

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="Print"]/*' />
        public virtual bool Print(bool displayPrintDialog, short fromPage, short toPage)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Print", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // fromPage and toPage are 16-bit values, as the control declares them. The page range
            // is checked by the control, not here.
            bool result =this.ocx.Print(displayPrintDialog, fromPage, toPage);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RefreshData"]/*' />
        public virtual void RefreshData()
        {
            // RefreshData and RecalcData are separate control calls, and neither one calls the
            // other here.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RefreshData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.RefreshData();

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RecalcData"]/*' />
        public virtual void RecalcData()
        {
            // Forwarded with no arguments and no result.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecalcData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.RecalcData();

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="DataPosition"]/*' />
        public virtual int DataPosition(int row, int column)
        {
            // Takes a row and column like gbrisaNexValue and returns the int the control reports
            // for that cell.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            int result =this.ocx.DataPosition(row, column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_ColWidth"]/*' />
        public virtual float get_ColWidth(int column)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // The cast follows the control's declared return type. Widths are in the control's own
            // units.
            float result =(float)this.ocx.get_ColWidth(column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="set_ColWidth"]/*' />
        public virtual void set_ColWidth(int column, float retval)
        {
            // The parameter named retval carries the new width. set_ColWidth(2, 1.5f) followed by
            // get_ColWidth(2) makes two control calls and returns whatever width the control then
            // reports.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            this.ocx.set_ColWidth(column, retval);

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="gbrisaNexValue"]/*' />
        public virtual double gbrisaNexValue(int row, int column)
        {
            // DataValue calls this method, so this exception is also what DataValue callers get
            // before attach.
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("gbrisaNexValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // A null cell may still yield a number here, so check get_IsNull first when null and
            // zero must be told apart.
            double result =(double)this.ocx.gbrisaNexValue(row, column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="get_IsNull"]/*' />
        public virtual bool get_IsNull(int row, int column)
        {
            if (ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_IsNull", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            // Use this to tell an empty cell from a zero value given by gbrisaNexValue.
            bool result =this.ocx.get_IsNull(row, column);
            return result;

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="CreateSink"]/*' />
        protected override void CreateSink()
        {
            try
            {
                // The multicaster must exist before the cookie connects it, because the control
                // starts calling it as soon as the connection is made.
                this.eventMulticaster = new AxDCubeEventMulticaster(this);
                // Any failure, including a null ocx, is swallowed. The control then still works,
                // but none of this class's events fire and cookie stays null.
                cookie = new AxHost.ConnectionPointCookie(ocx, this.eventMulticaster, typeof(DataDynamics.DynamiCube.Interop.IDCubeEvents));
            }
            catch (Exception)
            {
            }

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="DetachSink"]/*' />
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink never connected, cookie is null here and the exception that
                // follows is caught. Detaching therefore never throws to AxHost.
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="AttachInterfaces"]/*' />
        protected override void AttachInterfaces()
        {
            try
            {
                // If the hosted object does not implement IDCube, the cast fails and is swallowed.
                // ocx then stays null, so every member throws InvalidActiveXStateException.
                this.ocx = (DataDynamics.DynamiCube.Interop.IDCube)this.GetOcx();
            }
            catch (Exception)
            {
            }

        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnSelChange (EventHandler)"]/*' />
        internal void RaiseOnSelChange(object sender, System.EventArgs e) 
        {
            // Checked because the event is null when no handler is attached. Each RaiseOn method
            // below follows the same rule, and the sender given by the multicaster is passed on as
            // is.
            if (SelChange!= null)
                SelChange(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnKeyPressEvent (IDCubeEvents_KeyPressEventHandler)"]/*' />
        internal void RaiseOnKeyPressEvent(object sender, IDCubeEvents_KeyPressEvent e) 
        {
            // The event is named KeyPressEvent because Control already defines KeyPress. Handlers
            // attached to the inherited KeyPress are not called from here.
            if (KeyPressEvent!= null)
                KeyPressEvent(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnKeyDownEvent (IDCubeEvents_KeyDownEventHandler)"]/*' />
        internal void RaiseOnKeyDownEvent(object sender, IDCubeEvents_KeyDownEvent e) 
        {
            // The suffix keeps KeyDownEvent apart from the KeyDown event inherited from Control.
            if (KeyDownEvent!= null)
                KeyDownEvent(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnKeyUpEvent (IDCubeEvents_KeyUpEventHandler)"]/*' />
        internal void RaiseOnKeyUpEvent(object sender, IDCubeEvents_KeyUpEvent e) 
        {
            // The suffix keeps KeyUpEvent apart from the KeyUp event inherited from Control.
            if (KeyUpEvent!= null)
                KeyUpEvent(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnClickEvent (EventHandler)"]/*' />
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) 
        {
            // Control already has a Click event, so this one carries a suffix. Only ClickEvent
            // handlers run from here.
            if (ClickEvent!= null)
                ClickEvent(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnDblClick (EventHandler)"]/*' />
        internal void RaiseOnDblClick(object sender, System.EventArgs e) 
        {
            // Control's own event is called DoubleClick, so DblClick needs no suffix to avoid a
            // name clash.
            if (DblClick!= null)
                DblClick(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnMouseDownEvent (IDCubeEvents_MouseDownEventHandler)"]/*' />
        internal void RaiseOnMouseDownEvent(object sender, IDCubeEvents_MouseDownEvent e) 
        {
            // The suffix keeps MouseDownEvent apart from Control.MouseDown. The interop argument
            // object is passed on unchanged.
            if (MouseDownEvent!= null)
                MouseDownEvent(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnMouseMoveEvent (IDCubeEvents_MouseMoveEventHandler)"]/*' />
        internal void RaiseOnMouseMoveEvent(object sender, IDCubeEvents_MouseMoveEvent e) 
        {
            // The suffix keeps MouseMoveEvent apart from Control.MouseMove.
            if (MouseMoveEvent!= null)
                MouseMoveEvent(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnMouseUpEvent (IDCubeEvents_MouseUpEventHandler)"]/*' />
        internal void RaiseOnMouseUpEvent(object sender, IDCubeEvents_MouseUpEvent e) 
        {
            // The suffix keeps MouseUpEvent apart from Control.MouseUp.
            if (MouseUpEvent!= null)
                MouseUpEvent(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnFetchAttributes (IDCubeEvents_FetchAttributesEventHandler)"]/*' />
        internal void RaiseOnFetchAttributes(object sender, IDCubeEvents_FetchAttributesEvent e) 
        {
            // The interop argument object is handed to handlers unchanged, so any value they set
            // in it is the same object the multicaster passed in.
            if (FetchAttributes!= null)
                FetchAttributes(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnError (IDCubeEvents_ErrorEventHandler)"]/*' />
        internal void RaiseOnError(object sender, IDCubeEvents_ErrorEvent e) 
        {
            // Errors from the control arrive only through this event. With no handler, nothing
            // else reports them.
            if (Error!= null)
                Error(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnQueryCompleted (EventHandler)"]/*' />
        internal void RaiseOnQueryCompleted(object sender, System.EventArgs e) 
        {
            // Raised with the sender and EventArgs given by the multicaster. This class adds no
            // data of its own.
            if (QueryCompleted!= null)
                QueryCompleted(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnPivot (EventHandler)"]/*' />
        internal void RaiseOnPivot(object sender, System.EventArgs e) 
        {
            // The Pivot event carries no arguments beyond EventArgs.
            if (Pivot!= null)
                Pivot(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnFilter (EventHandler)"]/*' />
        internal void RaiseOnFilter(object sender, System.EventArgs e) 
        {
            // Filter carries plain EventArgs. InvalidFilter below is a separate event.
            if (Filter!= null)
                Filter(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnLoadCompleted (EventHandler)"]/*' />
        internal void RaiseOnLoadCompleted(object sender, System.EventArgs e) 
        {
            // LoadCompleted is raised only when the multicaster calls this method, never by Load
            // in this class.
            if (LoadCompleted!= null)
                LoadCompleted(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnFetchData (EventHandler)"]/*' />
        internal void RaiseOnFetchData(object sender, System.EventArgs e) 
        {
            // FetchData carries plain EventArgs.
            if (FetchData!= null)
                FetchData(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnExpand (IDCubeEvents_ExpandEventHandler)"]/*' />
        internal void RaiseOnExpand(object sender, IDCubeEvents_ExpandEvent e) 
        {
            // Expand handlers get the interop argument object as is. ExpandRow and ExpandColumn do
            // not raise this event themselves.
            if (Expand!= null)
                Expand(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnLoadProgress (IDCubeEvents_LoadProgressEventHandler)"]/*' />
        internal void RaiseOnLoadProgress(object sender, IDCubeEvents_LoadProgressEvent e) 
        {
            // LoadProgress handlers receive the interop argument object unchanged.
            if (LoadProgress!= null)
                LoadProgress(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnInvalidFilter (EventHandler)"]/*' />
        internal void RaiseOnInvalidFilter(object sender, System.EventArgs e) 
        {
            // InvalidFilter is raised with plain EventArgs when the multicaster calls this method.
            if (InvalidFilter!= null)
                InvalidFilter(sender, e);
        }


        /// <include file='doc\axdcube.xml' path='doc/method[@name="RaiseOnBeforeQuery (IDCubeEvents_BeforeQueryEventHandler)"]/*' />
        internal void RaiseOnBeforeQuery(object sender, IDCubeEvents_BeforeQueryEvent e) 
        {
            // Handlers run synchronously before the control goes on with its query, so anything
            // they set in the event arguments is seen by the control.
            if (BeforeQuery!= null)
                BeforeQuery(sender, e);
        }

    
    }


}
