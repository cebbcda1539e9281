/*
 * Exposes the properties of an ActiveX control, hosted through AxHost, as typed .NET properties.
 * Each property forwards its get or set to the single shared field ocx, which holds the control's
 * dispatch interface. Every property except Enabled throws InvalidActiveXStateException while ocx
 * is null, so property access only works once the host has attached the control's interface. Ints,
 * shorts, floats, bools, strings and library enums cross unchanged. OLE colors and OLE pictures
 * are converted in both directions through the AxHost helpers. The managed name can differ from
 * the COM member in the body, as CtlBackColor, CtlText and CtlEditMode show.
 */
namespace AxMetaDrawLib
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    using System.Runtime.InteropServices;
    
    
    [DefaultEvent("Scroll"), AxHost.ClsidAttribute("{644d8000-3033-a583-ad61-00403333ec93}"), DesignTimeVisible(true)]
    public partial class AxMetaDraw : AxHost
    {
        /// <summary>
        /// Holds the control's dispatch interface. It stays null until AttachInterfaces succeeds,
        /// and every wrapped member checks it first so that calls made before the control exists
        /// fail with a clear state exception rather than a null reference.
        /// </summary>
        private MetaDrawLib._DMetaDraw ocx;

        /// <summary>
        /// Receives the control's COM events and passes them on to the Raise methods of this class.
        /// It is created in CreateSink and must stay referenced for as long as the connection point
        /// is advised.
        /// </summary>
        private AxMetaDrawEventMulticaster eventMulticaster;
        /// <summary>
        /// Cookie returned when the multicaster was advised on the control's event interface.
        /// DetachSink uses it to disconnect, and it stays null if CreateSink failed.
        /// </summary>
        private ConnectionPointCookie cookie;
        
        /// <summary>
        /// The string passed to the base constructor must match the class id in the ClsidAttribute
        /// on this class. AxHost creates the ActiveX control from this id, so the two must change
        /// together.
        /// </summary>
        public AxMetaDraw() : 
                base("644d8000-3033-a583-ad61-00403333ec93")
        {
            // Lets the property grid offer the control's own About dialog. The delegate goes
            // through AboutBox, so it throws while the control is not yet created.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }
        
        /// <summary>
        /// Every property in this class is hidden from designer serialization. The ActiveX control
        /// keeps its own persisted state, and writing these values into designer code as well would
        /// apply them twice.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1)]
        public virtual int Version {
            // Each getter and setter below follows the same pattern: throw
            // InvalidActiveXStateException naming the property and the kind of access when the
            // control is missing, otherwise pass the call straight through to the control.
            get {
                // The check runs on every access rather than once. Nothing in these accessors
                // assigns the field, so each read or write must test it again at the moment it
                // happens.
                if ((this.ocx == null))
                {
                    // The string argument is a literal copy of the property name. Renaming Version
                    // means updating this literal as well, or the exception will report a name
                    // that no longer exists. PropertyGet tells whoever reads the message that a
                    // read came too early, not a write.
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The int comes back as the interface declares it, with no conversion or range
                // check, so zero or negative numbers reach the caller unchanged. If the control's
                // getter fails, the failure surfaces as an exception thrown from this call, not as
                // a special return value.
                return this.ocx.Version;
            }
            // The property is virtual. A subclass that overrides this setter without calling the
            // base implementation also drops the null check and the forwarding, and the control
            // then never sees the value.
            set {
                if ((this.ocx == null))
                {
                    // This passes PropertySet where the getter passes PropertyGet. A caller can
                    // therefore tell from the exception alone whether a read or a write was
                    // attempted too early.
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The assignment is forwarded at once and nothing is buffered on the managed side.
                // A value set while ocx is null is lost rather than applied later, and the throw
                // above is the only sign of that.
                this.ocx.Version = value;
            }
        }
        
        /// <summary>
        /// The ComAliasName marks the COM side as an OLE picture. The wrapper exposes it as
        /// System.Drawing.Image and converts in both directions through the AxHost picture helpers.
        /// </summary>
        [DispId(2), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image Picture {
            // A read never returns the Image object the setter was given. It returns a newly
            // converted Image built from the control's current OLE picture, so a reference
            // comparison between a set value and a later read is false even when the control kept
            // the picture unchanged.
            get {
                if ((this.ocx == null))
                {
                    // Naming Picture here keeps the exception apart from PictureClip and
                    // PictureImage, which use the same conversion but report their own names.
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Converts the control's OLE picture into a managed Image, so every read produces
                // a converted image.
                return GetPictureFromIPicture(this.ocx.Picture);
            }
            // Two steps run in order: the AxHost helper turns the Image into an OLE picture
            // object, then the cast to StdPicture is applied. If the cast throws
            // InvalidCastException, the assignment to the control never runs and the control's
            // previous picture stays in place.
            set {
                if ((this.ocx == null))
                {
                    // The state check comes before the conversion, so when the control is missing,
                    // the Image passed in is never converted and only the state exception is
                    // raised.
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The managed Image is converted to an OLE picture before the control receives it.
                // The cast to StdPicture relies on the object the helper returns implementing that
                // class interface.
                this.ocx.Picture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Uses the same Image-to-OLE-picture conversion as Picture, applied to a separate picture
        /// slot of the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(3), ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image PictureClip {
            // Like Picture, every read converts the control's picture again. Code that uses the
            // value more than once should keep it in a local rather than read the property
            // repeatedly.
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureClip", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The helper converts whatever OLE picture object the control returns for this
                // slot. The wrapper adds no check of its own on the result.
                return GetPictureFromIPicture(this.ocx.PictureClip);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureClip", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Only PictureClip is assigned here. The wrapper does not touch Picture or
                // PictureImage when this is set, and any link between the slots is up to the
                // control.
                this.ocx.PictureClip = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Uses the same Image-to-OLE-picture conversion as Picture, applied to a separate picture
        /// slot of the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(4), ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image PictureImage {
            // This uses the same read conversion as Picture, but from a separate slot, so values
            // read from Picture and PictureImage are independent Image objects even if the control
            // holds the same picture in both.
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureImage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.PictureImage);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureImage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The conversion and the cast happen in the same expression as the assignment. An
                // exception in either leaves the control's PictureImage untouched.
                this.ocx.PictureImage = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Typed as a library enum, so a value outside the defined members reaches the control
        /// unchecked.
        /// </summary>
        [DispId(5), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_PictureType PictureType {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // A number the control returns that has no named member still comes back typed as
                // C_PictureType, and its ToString prints the number rather than a name.
                return this.ocx.PictureType;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // An enum is an integer underneath, so a cast such as
                // (MetaDrawLib.C_PictureType)99 compiles and is forwarded here as 99. Only the
                // control decides whether to accept it.
                this.ocx.PictureType = value;
            }
        }
        
        /// <summary>
        /// The wrapper reads and writes this bool like any other property. It does not set the flag
        /// itself when Picture or its sibling picture properties are assigned, so any change
        /// tracking rests with the control or the caller.
        /// </summary>
        [DispId(6), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool PictureChanged {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureChanged", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The flag is read live from the control on every access. Two reads in a row can
                // return different values if the control changes it in between.
                return this.ocx.PictureChanged;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureChanged", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PictureChanged = value;
            }
        }
        
        /// <summary>
        /// The PicXOfs, PicYOfs, PicXSize and PicYSize group is float, while PicLeft, PicTop,
        /// PicWidth and PicHeight below are int. Keep the types as the interface declares them,
        /// because narrowing would lose fractional values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(7)]
        public virtual float PicXOfs {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicXOfs", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The float is returned as the control reports it. No unit conversion or rounding
                // happens on this side.
                return this.ocx.PicXOfs;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicXOfs", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Assigning a double needs an explicit cast, as in PicXOfs = (float)0.1. The value
                // stored is the nearest float, about 0.100000001, and that is what the control
                // receives.
                this.ocx.PicXOfs = value;
            }
        }
        
        /// <summary>
        /// This is the vertical partner of PicXOfs and is set by its own call. Between the two
        /// writes, the control holds the new X offset with the old Y offset.
        /// </summary>
        [DispId(8), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float PicYOfs {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicYOfs", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PicYOfs;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicYOfs", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PicYOfs = value;
            }
        }
        
        /// <summary>
        /// The size is not checked for being positive. A zero or negative float reaches the control
        /// as given, and nothing here compares it with PicXOfs.
        /// </summary>
        [DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float PicXSize {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicXSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PicXSize;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicXSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PicXSize = value;
            }
        }
        
        /// <summary>
        /// Nothing links this to PicXSize on this side, and setting one never changes the other. To
        /// keep an aspect ratio, the caller computes both values first: doubling a size of 40 by 30
        /// means assigning 80 and 60 in two separate calls.
        /// </summary>
        [DispId(10), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float PicYSize {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicYSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PicYSize;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicYSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PicYSize = value;
            }
        }
        
        /// <summary>
        /// These four are integer and are separate from the float offset and size properties above;
        /// the control defines how the two groups relate.
        /// </summary>
        [DispId(11), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PicLeft {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PicLeft;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value is an int. Moving a value over from the float PicXOfs group needs an
                // explicit conversion, and a cast such as (int)12.7f truncates to 12 rather than
                // rounding to 13.
                this.ocx.PicLeft = value;
            }
        }
        
        /// <summary>
        /// This is the vertical partner of PicLeft. It is forwarded the same way with no bounds
        /// check, and no relation between the two is enforced here.
        /// </summary>
        [DispId(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PicTop {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PicTop;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PicTop = value;
            }
        }
        
        /// <summary>
        /// The width is stored on its own and nothing here clamps it, so a negative int such as -5
        /// reaches the control unchanged.
        /// </summary>
        [DispId(13), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PicWidth {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PicWidth;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PicWidth = value;
            }
        }
        
        /// <summary>
        /// The int range allows values up to 2147483647, and the wrapper passes them without
        /// clamping. Any upper limit, if there is one, is applied inside the control.
        /// </summary>
        [DispId(14), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PicHeight {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PicHeight;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PicHeight = value;
            }
        }
        
        /// <summary>
        /// Float values passed through to the control with no range check.
        /// </summary>
        [DispId(15), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float OrigWidth {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OrigWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OrigWidth;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OrigWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OrigWidth = value;
            }
        }
        
        /// <summary>
        /// This float height is forwarded like OrigWidth. NaN and positive or negative infinity are
        /// valid float values and are not filtered out on this side.
        /// </summary>
        [DispId(16), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float OrigHeight {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OrigHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OrigHeight;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OrigHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OrigHeight = value;
            }
        }
        
        /// <summary>
        /// Plain int flag value with no enum behind it. Callers combine bits, and the wrapper does
        /// not validate them.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(17)]
        public virtual int PictureOptions {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureOptions", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The full int is read back. Testing a single bit, as in (PictureOptions & 4) !=
                // 0, takes one call to the control, so code that tests several bits should read
                // the value once into a local.
                return this.ocx.PictureOptions;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureOptions", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Combining flags is the caller's job. For example, 1 | 4 gives 5, and the wrapper
                // forwards 5 as a single int without splitting it into bits or checking them.
                this.ocx.PictureOptions = value;
            }
        }
        
        /// <summary>
        /// The control's interface declares this as short, so values above 32767 cannot be passed.
        /// </summary>
        [DispId(18), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short HitSensitivity {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HitSensitivity", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value comes back as a short. Arithmetic on it widens to int automatically,
                // so an expression such as HitSensitivity * 2 is computed as an int and cannot
                // overflow short at that point.
                return this.ocx.HitSensitivity;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HitSensitivity", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Assigning an int needs an explicit (short) cast, and an unchecked cast wraps.
                // For example, (short)40000 becomes -25536, and -25536 is what the control then
                // receives.
                this.ocx.HitSensitivity = value;
            }
        }
        
        /// <summary>
        /// The COM side is an unsigned OLE color. The getter converts it to Color through the
        /// AxHost helper, and the setter converts back.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(19), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color PicBackColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The AxHost helper decodes the OLE color, in which red sits in the lowest byte. A
                // control value of 0x000000FF therefore decodes to pure red, not pure blue.
                return GetColorFromOleColor(this.ocx.PicBackColor);
            }
            // Alpha is lost on the way in. Color.FromArgb(128, 255, 0, 0) is sent as 0x000000FF,
            // so reading the property back gives an opaque red, not the half-transparent color
            // that was set.
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The helper yields an OLE color value, and system colors may map to an OLE
                // system-color code rather than plain RGB.
                this.ocx.PicBackColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Uses the same OLE color round trip as PicBackColor.
        /// </summary>
        [DispId(20), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color PicBorderColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicBorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.PicBorderColor);
            }
            // As a worked case, Color.FromArgb(0x12, 0x34, 0x56) is sent as 0x00563412, with blue
            // in the third byte and red in the lowest.
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PicBorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PicBorderColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Exposed under the control's own enum type. The name shadows nothing in AxHost, so it is
        /// declared without override.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(21)]
        public virtual MetaDrawLib.C_ScrollBars ScrollBars {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollBars", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollBars;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollBars", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper does no scrolling of its own. The enum value goes only to the
                // control, and the host window's own settings are not changed here.
                this.ocx.ScrollBars = value;
            }
        }
        
        /// <summary>
        /// Boolean flag passed straight to the control.
        /// </summary>
        [DispId(22), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ScrollCheck {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollCheck", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollCheck;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollCheck", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollCheck = value;
            }
        }
        
        /// <summary>
        /// This is one of three separate scrolling options, alongside ScrollCheck and
        /// ScrollKeyboard. Setting one never changes the others on the wrapper side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(23)]
        public virtual MetaDrawLib.C_ScrollMouse ScrollMouse {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollMouse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollMouse;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollMouse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollMouse = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(24)]
        public virtual bool ScrollKeyboard {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollKeyboard", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollKeyboard;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollKeyboard", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollKeyboard = value;
            }
        }
        
        /// <summary>
        /// The name GridShow is kept as it stands, but its type is the grid style enum. The
        /// separate GridStyle property further down uses C_GridLine.
        /// </summary>
        [DispId(25), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_GridStyle GridShow {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridShow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridShow;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridShow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GridShow takes C_GridStyle while GridStyle takes C_GridLine, so a value of one
                // type cannot be assigned to the other without a cast. A cast between them still
                // compiles and sends a number meant for the other property.
                this.ocx.GridShow = value;
            }
        }
        
        /// <summary>
        /// The bool is forwarded unchanged. No coordinate property in this class is snapped to
        /// GridWidth or GridHeight when it is true, so any alignment happens inside the control.
        /// </summary>
        [DispId(26), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool GridAlign {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridAlign;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridAlign = value;
            }
        }
        
        /// <summary>
        /// The grid spacing properties are int and are passed through without validation, so zero
        /// or negative values reach the control as given.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(27)]
        public virtual int GridWidth {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Reads are never cached. Reading GridWidth twice makes two calls to the control.
                return this.ocx.GridWidth;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridWidth = value;
            }
        }
        
        /// <summary>
        /// This is independent of GridWidth. A square grid needs both properties set, for example
        /// to 10 and 10, in two separate calls.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(28)]
        public virtual int GridHeight {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridHeight;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridHeight = value;
            }
        }
        
        /// <summary>
        /// Float value passed through to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(29)]
        public virtual float MarkerSize {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarkerSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MarkerSize;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MarkerSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The float is forwarded as is. A negative or zero size is not rejected on this
                // side.
                this.ocx.MarkerSize = value;
            }
        }
        
        /// <summary>
        /// A cursor supplied as an Image. It goes through the same OLE picture conversion as the
        /// other picture properties.
        /// </summary>
        [DispId(30), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image MouseCursor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MouseCursor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control's cursor picture comes back as an Image, not a Forms Cursor. It
                // cannot be assigned to Control.Cursor without a further conversion.
                return GetPictureFromIPicture(this.ocx.MouseCursor);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MouseCursor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The property is typed as Image, so a System.Windows.Forms.Cursor object cannot
                // be passed in directly. It has to be turned into an Image first, and then it goes
                // through the OLE picture conversion like any other picture.
                this.ocx.MouseCursor = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Enum value from the library, passed through to the control.
        /// </summary>
        [DispId(31), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_MousePointer MousePointer {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // This is the control's own pointer setting. It is separate from the Cursor
                // property that AxHost inherits from Control, and setting one does not update the
                // other here.
                this.ocx.MousePointer = value;
            }
        }
        
        /// <summary>
        /// This does not override the Forms AutoScale machinery; it is a separate, control-specific
        /// enum property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(32)]
        public virtual MetaDrawLib.C_AutoScale AutoScale {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoScale", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoScale;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoScale", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The enum goes only to the control. Scaling settings on the parent form are
                // neither read nor changed by this setter.
                this.ocx.AutoScale = value;
            }
        }
        
        /// <summary>
        /// This drop mode belongs to the control. It is separate from OLEDropMode further down and
        /// from Control.AllowDrop, and this setter touches neither.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(33)]
        public virtual MetaDrawLib.C_DropMode DropMode {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DropMode;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DropMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DropMode = value;
            }
        }
        
        /// <summary>
        /// Renamed to CtlEditMode on the managed side, while the COM member is still EditMode. The
        /// Ctl prefix avoids a clash with members inherited from the Forms base classes.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(34)]
        public virtual MetaDrawLib.C_EditMode CtlEditMode {
            get {
                if ((this.ocx == null))
                {
                    // The exception names CtlEditMode, the managed name, even though the member
                    // reached is EditMode. Searching logs for the COM name will not find this
                    // message.
                    throw new AxHost.InvalidActiveXStateException("CtlEditMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditMode;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEditMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // This writes the COM member EditMode. Renaming the wrapper property needs no
                // change here, but this member reference must keep matching the interop interface
                // or the code will not compile.
                this.ocx.EditMode = value;
            }
        }
        
        /// <summary>
        /// Raw int flag set. Its bit meanings are defined by the control, not here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(35)]
        public virtual int EditFlags {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EditFlags", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditFlags;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EditFlags", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Each write replaces the whole flag set. To add one bit while keeping the others,
                // write EditFlags = EditFlags | 8, which takes one read and one write through the
                // control.
                this.ocx.EditFlags = value;
            }
        }
        
        /// <summary>
        /// Int mask passed through. The bits enabled here decide which COM events the control
        /// fires, and so which events reach the handlers in the other file.
        /// </summary>
        [DispId(36), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int EventMask {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EventMask", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EventMask;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EventMask", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Writing 0 goes straight through, and no copy of the old mask is kept on this
                // side. To restore the previous mask later, the caller must read and save it
                // before clearing it.
                this.ocx.EventMask = value;
            }
        }
        
        /// <summary>
        /// This global switch is forwarded as a bool. It is distinct from the per-object short
        /// ObjHotSpot, and this setter does not change that value.
        /// </summary>
        [DispId(37), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HotSpots {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HotSpots", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HotSpots;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HotSpots", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HotSpots = value;
            }
        }
        
        /// <summary>
        /// Bool passed through to the control. Its effect on painting is decided by the control,
        /// not by this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(38)]
        public virtual bool Redraw {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Redraw;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper never toggles this value around its other setters. Each property
                // write is a separate call, so grouping many writes is left entirely to the
                // caller.
                this.ocx.Redraw = value;
            }
        }
        
        /// <summary>
        /// Enum value passed through to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(39)]
        public virtual MetaDrawLib.C_Repaint Repaint {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Repaint", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Repaint;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Repaint", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Repaint = value;
            }
        }
        
        /// <summary>
        /// Enum value passed through to the control.
        /// </summary>
        [DispId(40), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_OpenDraw OpenDraw {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OpenDraw", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OpenDraw;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OpenDraw", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OpenDraw = value;
            }
        }
        
        /// <summary>
        /// This bool is independent of the per-object ObjVisible. Turning it on does not change any
        /// object's ObjVisible value on this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(41)]
        public virtual bool ShowInvisible {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowInvisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowInvisible;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowInvisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowInvisible = value;
            }
        }
        
        /// <summary>
        /// The clip rectangle is held as floats, while the export rectangle below is held as ints.
        /// </summary>
        [DispId(42), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float ClipLeft {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ClipLeft;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ClipLeft = value;
            }
        }
        
        /// <summary>
        /// This is the vertical start of the float clip rectangle. Each edge has its own property,
        /// so updating the whole rectangle takes four separate writes.
        /// </summary>
        [DispId(43), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float ClipTop {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ClipTop;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ClipTop = value;
            }
        }
        
        /// <summary>
        /// Only the width is stored, not a right edge. With ClipLeft at 10.5 and ClipWidth at 20,
        /// the right edge is 30.5 only because the caller adds the two values.
        /// </summary>
        [DispId(44), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float ClipWidth {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ClipWidth;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ClipWidth = value;
            }
        }
        
        [DispId(45), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float ClipHeight {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ClipHeight;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ClipHeight = value;
            }
        }
        
        /// <summary>
        /// Integer export rectangle, separate from the float clip rectangle above.
        /// </summary>
        [DispId(46), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ExportLeft {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExportLeft;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExportLeft = value;
            }
        }
        
        /// <summary>
        /// The export edges are ints. Copying from the float clip rectangle needs explicit casts,
        /// and those truncate: 30.9f becomes 30.
        /// </summary>
        [DispId(47), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ExportTop {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExportTop;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExportTop = value;
            }
        }
        
        [DispId(48), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ExportWidth {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExportWidth;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExportWidth = value;
            }
        }
        
        [DispId(49), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ExportHeight {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExportHeight;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ExportHeight = value;
            }
        }
        
        /// <summary>
        /// Raw int options value passed through without interpretation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(50)]
        public virtual int ExportOptions {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportOptions", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExportOptions;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportOptions", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The int is forwarded whole. Any bits the control does not recognise are not
                // stripped out on this side.
                this.ocx.ExportOptions = value;
            }
        }
        
        /// <summary>
        /// Hidden from the property browser because it carries a raw handle. The ComAliasName
        /// records a 32-bit int, so on a 64-bit process a handle that does not fit into 32 bits
        /// cannot be represented.
        /// </summary>
        [DispId(51), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), ComAliasName("System.Int32")]
        public virtual int ExportDC {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportDC", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ExportDC;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ExportDC", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A handle held as an IntPtr must be converted first, for example with
                // handle.ToInt32(). In a 64-bit process that call throws OverflowException when
                // the value does not fit in 32 bits.
                this.ocx.ExportDC = value;
            }
        }
        
        /// <summary>
        /// Raw device-context handle, typed as a 32-bit int in the same way as ExportDC and hidden
        /// from the property browser.
        /// </summary>
        [DispId(52), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.Int32"), Browsable(false)]
        public virtual int hDC {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hDC", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The handle comes back as a plain int. Wrapping it with new IntPtr(value)
                // sign-extends, so -1 becomes an IntPtr of -1 rather than 0xFFFFFFFF.
                return this.ocx.hDC;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hDC", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hDC = value;
            }
        }
        
        /// <summary>
        /// Raw palette handle with the same 32-bit int typing as hDC and hidden from the property
        /// browser.
        /// </summary>
        [DispId(53), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), ComAliasName("System.Int32")]
        public virtual int hPal {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hPal", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hPal;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hPal", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper neither duplicates nor releases the palette handle. Who frees it is
                // left to the caller and the control.
                this.ocx.hPal = value;
            }
        }
        
        /// <summary>
        /// Enum value passed through to the control.
        /// </summary>
        [DispId(54), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_DrawMode DrawMode {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DrawMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DrawMode;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DrawMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DrawMode = value;
            }
        }
        
        /// <summary>
        /// Enum value passed through to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(55)]
        public virtual MetaDrawLib.C_BackStyles BackStyle {
            // The enum is forwarded on its own. TransparentBackground and CtlBackColor are not
            // adjusted when it changes.
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BackStyle;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackStyle = value;
            }
        }
        
        /// <summary>
        /// Named CtlBackColor so it does not hide Control.BackColor. The COM member is BackColor,
        /// and this property follows the same OLE color round trip as PicBackColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32"), DispId(56)]
        public virtual System.Drawing.Color CtlBackColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // This reads the COM BackColor, not Control.BackColor. The getter never consults
                // the Forms value, so the two can hold different colors.
                return GetColorFromOleColor(this.ocx.BackColor);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Only the control's BackColor receives the value. The BackColor property
                // inherited from Control is not assigned here.
                this.ocx.BackColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// The following drawing attributes (line, fill, font and text) are plain pass-throughs.
        /// The control decides how they apply to existing or new objects.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(57)]
        public virtual MetaDrawLib.C_LineStyle LineStyle {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LineStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LineStyle;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LineStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LineStyle = value;
            }
        }
        
        /// <summary>
        /// Float value passed through to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(58)]
        public virtual float LineWidth {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LineWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LineWidth;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LineWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A fractional width such as 0.5f is forwarded as is. The wrapper does not round
                // it to whole pixels or reject zero.
                this.ocx.LineWidth = value;
            }
        }
        
        /// <summary>
        /// Uses the OLE color round trip described for PicBackColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32"), DispId(59)]
        public virtual System.Drawing.Color LineColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LineColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.LineColor);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LineColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LineColor = GetOleColorFromColor(value);
            }
        }
        
        [DispId(60), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_FillStyle FillStyle {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FillStyle;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FillStyle = value;
            }
        }
        
        /// <summary>
        /// Uses the OLE color round trip described for PicBackColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(61), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FillColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.FillColor);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // FillColor and LineColor are independent. Giving an outline and a fill the same
                // color takes two writes, and each write is converted separately.
                this.ocx.FillColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// The pattern is supplied as an Image and converted to an OLE picture in the same way as
        /// Picture.
        /// </summary>
        [DispId(62), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image FillPattern {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillPattern", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // An Image read here and then assigned back makes a round trip through both
                // conversions. The control then receives a newly built OLE picture object rather
                // than the one it held before.
                return GetPictureFromIPicture(this.ocx.FillPattern);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillPattern", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Image is converted in full on every assignment. Assigning the same Image
                // object twice converts it twice.
                this.ocx.FillPattern = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Float value passed through; no unit is enforced here.
        /// </summary>
        [DispId(63), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float FontOrient {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontOrient", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontOrient;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontOrient", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontOrient = value;
            }
        }
        
        /// <summary>
        /// Font style is split into separate bools rather than one FontStyle value. Bold italic
        /// therefore takes two writes, one to FontBold and one to FontItalic.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(64)]
        public virtual bool FontBold {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontBold;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontBold = value;
            }
        }
        
        [DispId(65), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FontItalic {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontItalic;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontItalic = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(66)]
        public virtual bool FontStrikethru {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontStrikethru;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontStrikethru = value;
            }
        }
        
        [DispId(67), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FontUnderline {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontUnderline;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontUnderline = value;
            }
        }
        
        /// <summary>
        /// Fractional sizes such as 10.5f are forwarded without rounding. No Forms Font object is
        /// created or changed by this property.
        /// </summary>
        [DispId(68), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float FontSize {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontSize;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontSize = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(69)]
        public virtual float FontWidth {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontWidth;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontWidth = value;
            }
        }
        
        /// <summary>
        /// String passed through to the control. A null value is marshalled as a null BSTR.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(70)]
        public virtual string FontName {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The string comes from the control, and a null BSTR arrives as a null string.
                // Callers should not assume the result is non-null.
                return this.ocx.FontName;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The name is not checked against the installed fonts here. Whatever string is
                // given goes to the control unchanged.
                this.ocx.FontName = value;
            }
        }
        
        /// <summary>
        /// Uses the OLE color round trip described for PicBackColor.
        /// </summary>
        [DispId(71), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TextColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.TextColor);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextColor = GetOleColorFromColor(value);
            }
        }
        
        [DispId(72), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_TextStyle TextStyle {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextStyle;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextStyle = value;
            }
        }
        
        /// <summary>
        /// Horizontal and vertical alignment are separate enums. Centring text both ways takes one
        /// write to TextHAlign and one to TextVAlign.
        /// </summary>
        [DispId(73), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_TextHAlign TextHAlign {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextHAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextHAlign;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextHAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextHAlign = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(74)]
        public virtual MetaDrawLib.C_TextVAlign TextVAlign {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextVAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextVAlign;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextVAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextVAlign = value;
            }
        }
        
        /// <summary>
        /// Named CtlText so it does not hide Control.Text. It reads and writes the COM Text member.
        /// </summary>
        [DispId(75), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CtlText {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Text;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Control.Text is not assigned here, so Text and CtlText are separate values on
                // this object.
                this.ocx.Text = value;
            }
        }
        
        /// <summary>
        /// Int passed through to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(76)]
        public virtual int Current {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Current", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Current;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Current", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The int is forwarded without a range check. Values such as -1 or 0 reach the
                // control as given, and the control decides what they mean.
                this.ocx.Current = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(77)]
        public virtual MetaDrawLib.C_Action Action {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Action", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Action;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Action", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper does not read Action back after setting it. Whether the control
                // keeps or resets the value can only be seen with a new read.
                this.ocx.Action = value;
            }
        }
        
        /// <summary>
        /// The Obj group below reads and writes attributes on the control's side. The wrapper adds
        /// nothing beyond the null check.
        /// </summary>
        [DispId(78), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ObjNumber {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjNumber", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjNumber;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjNumber", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjNumber = value;
            }
        }
        
        /// <summary>
        /// String passed through; a null value is marshalled as a null BSTR.
        /// </summary>
        [DispId(79), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string ObjTag {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjTag", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjTag;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjTag", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjTag = value;
            }
        }
        
        /// <summary>
        /// The URL string is forwarded without parsing or escaping. The wrapper does not combine it
        /// with WebURLBase.
        /// </summary>
        [DispId(80), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string ObjURL {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjURL", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjURL;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjURL", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjURL = value;
            }
        }
        
        /// <summary>
        /// Object type and status are exposed as raw shorts.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(81)]
        public virtual short ObjType {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjType;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjType = value;
            }
        }
        
        /// <summary>
        /// This is a short, like ObjType. An int must be cast to short first, and an unchecked cast
        /// wraps: 70000 becomes 4464.
        /// </summary>
        [DispId(82), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ObjStatus {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjStatus", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjStatus;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjStatus", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjStatus = value;
            }
        }
        
        [DispId(83), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ObjVisible {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjVisible;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjVisible = value;
            }
        }
        
        [DispId(84), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ObjHotSpot {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjHotSpot", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjHotSpot;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjHotSpot", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjHotSpot = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(85)]
        public virtual bool ObjSelected {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjSelected", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjSelected;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjSelected", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjSelected = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(86)]
        public virtual bool ObjOpened {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjOpened", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjOpened;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjOpened", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjOpened = value;
            }
        }
        
        /// <summary>
        /// The float rotation is forwarded without normalising. 370 and -350 stay distinct values
        /// here, and any wrapping to a range is up to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(87)]
        public virtual float ObjRotation {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjRotation", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjRotation;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjRotation", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjRotation = value;
            }
        }
        
        [DispId(88), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_ObjMove ObjMove {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjMove", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjMove;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjMove", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjMove = value;
            }
        }
        
        /// <summary>
        /// The object edges are integer, unlike the float clip rectangle.
        /// </summary>
        [DispId(89), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ObjLeft {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjLeft;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjLeft = value;
            }
        }
        
        [DispId(90), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ObjTop {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjTop;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjTop = value;
            }
        }
        
        /// <summary>
        /// Unlike the Pic and Export groups, the object box uses right and bottom edges instead of
        /// a width and height. Width is found by subtraction, for example 120 - 20 = 100.
        /// </summary>
        [DispId(91), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ObjRight {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjRight;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjRight = value;
            }
        }
        
        /// <summary>
        /// Nothing checks that ObjBottom is at least ObjTop. The edges reach the control one at a
        /// time, so when moving an object down by writing ObjTop first, the control briefly holds a
        /// bottom above the top.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(92)]
        public virtual int ObjBottom {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjBottom;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjBottom = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(93)]
        public virtual MetaDrawLib.C_GradientStyle GradientStyle {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GradientStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GradientStyle;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GradientStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GradientStyle = value;
            }
        }
        
        /// <summary>
        /// The background picture goes through the same Image-to-OLE-picture conversion as Picture.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(94), ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image BackPicture {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.BackPicture);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The background picture is a separate slot. Setting it leaves Picture untouched
                // on this side.
                this.ocx.BackPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(95)]
        public virtual MetaDrawLib.C_BackPictureAlignment BackPictureAlignment {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackPictureAlignment", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BackPictureAlignment;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackPictureAlignment", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackPictureAlignment = value;
            }
        }
        
        /// <summary>
        /// The bool is forwarded as is. CtlBackColor and BackStyle are not adjusted when it
        /// changes.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(96)]
        public virtual bool TransparentBackground {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TransparentBackground", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TransparentBackground;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TransparentBackground", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TransparentBackground = value;
            }
        }
        
        /// <summary>
        /// Strings used for web navigation are stored by the control and are not checked here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(97)]
        public virtual string WebTargetFrame {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WebTargetFrame", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WebTargetFrame;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WebTargetFrame", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WebTargetFrame = value;
            }
        }
        
        /// <summary>
        /// The base string is forwarded unchanged, and no separator is added. Joining it with
        /// ObjURL is left to the control.
        /// </summary>
        [DispId(98), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string WebURLBase {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WebURLBase", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WebURLBase;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WebURLBase", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WebURLBase = value;
            }
        }
        
        /// <summary>
        /// The dispatch ids jump from 98 to 135 here. Every attribute must keep the id the control
        /// declares, because ids are not sequential and any mismatch sends the call to a different
        /// member.
        /// </summary>
        [DispId(135), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PictureTarget {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTarget", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PictureTarget;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PictureTarget", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PictureTarget = value;
            }
        }
        
        /// <summary>
        /// Count property exposed with a setter, and its value is passed through as is. Index
        /// ranges for the tag accessors in the other file depend on it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(136)]
        public virtual short ObjTagsCount {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjTagsCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjTagsCount;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjTagsCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjTagsCount = value;
            }
        }
        
        [DispId(139), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int LinkLabel {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkLabel", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LinkLabel;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkLabel", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LinkLabel = value;
            }
        }
        
        /// <summary>
        /// Shadow settings are split over four properties: this short, ObjShadowColor,
        /// ObjShadowOfsX and ObjShadowOfsY. Each is written by its own call.
        /// </summary>
        [DispId(145), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ObjShadow {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjShadow;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjShadow = value;
            }
        }
        
        /// <summary>
        /// The attribute order differs from the other color properties but has no effect; the OLE
        /// color round trip still applies.
        /// </summary>
        [ComAliasName("System.UInt32"), DispId(146), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ObjShadowColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.ObjShadowColor);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjShadowColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// The offsets are signed ints, so a shadow up and to the left is written as negative
        /// values such as -3 and -3. Nothing here rejects them.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(147)]
        public virtual int ObjShadowOfsX {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadowOfsX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjShadowOfsX;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadowOfsX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjShadowOfsX = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(148)]
        public virtual int ObjShadowOfsY {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadowOfsY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjShadowOfsY;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjShadowOfsY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjShadowOfsY = value;
            }
        }
        
        /// <summary>
        /// A short level count passed through to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(149)]
        public virtual short UndoLevels {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UndoLevels", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UndoLevels;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UndoLevels", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UndoLevels = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(150)]
        public virtual bool UndoGrouping {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UndoGrouping", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UndoGrouping;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UndoGrouping", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UndoGrouping = value;
            }
        }
        
        /// <summary>
        /// Enum value passed through to the control.
        /// </summary>
        [DispId(157), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_Modification Modifications {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Modifications", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Modifications;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Modifications", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Modifications = value;
            }
        }
        
        /// <summary>
        /// Float scale passed through; zero or negative values are not rejected here.
        /// </summary>
        [DispId(158), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float DXFScaleFactor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DXFScaleFactor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DXFScaleFactor;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DXFScaleFactor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DXFScaleFactor = value;
            }
        }
        
        /// <summary>
        /// Link count exposed with a setter. The index range of the indexed link accessors depends
        /// on it.
        /// </summary>
        [DispId(162), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ObjLinkCount {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjLinkCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjLinkCount;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjLinkCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjLinkCount = value;
            }
        }
        
        /// <summary>
        /// This is separate from the drag support Control provides. The setter does not call
        /// DoDragDrop and does not change AllowDrop.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(168)]
        public virtual MetaDrawLib.C_OLEDragMODE OLEDragMode {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OLEDragMode;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OLEDragMode = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(169)]
        public virtual MetaDrawLib.C_OLEDropMode OLEDropMode {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OLEDropMode;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OLEDropMode = value;
            }
        }
        
        /// <summary>
        /// Returns the library's own picture object and is hidden from the property browser. No
        /// conversion happens, so the caller receives the COM object itself.
        /// </summary>
        [DispId(170), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.MDrawPicture MDPicture {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MDPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MDPicture;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MDPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper passes the COM object reference as it is, with no conversion and no
                // copy on this side. Whether the control keeps the reference is up to the control.
                this.ocx.MDPicture = value;
            }
        }
        
        [DispId(171), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string FileDescription {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FileDescription", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FileDescription;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FileDescription", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FileDescription = value;
            }
        }
        
        /// <summary>
        /// A short value passed through to the control.
        /// </summary>
        [DispId(172), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short FontCharSet {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontCharSet", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontCharSet;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontCharSet", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontCharSet = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(173)]
        public virtual int ObjResolution {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjResolution", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ObjResolution;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjResolution", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjResolution = value;
            }
        }
        
        /// <summary>
        /// Uses the grid line enum. It is distinct from GridShow, which uses C_GridStyle.
        /// </summary>
        [DispId(174), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MetaDrawLib.C_GridLine GridStyle {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridStyle;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridStyle = value;
            }
        }
        
        /// <summary>
        /// Uses the OLE color round trip described for PicBackColor.
        /// </summary>
        [DispId(175), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color GridColor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.GridColor);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridColor = GetOleColorFromColor(value);
            }
        }
        
        [DispId(176), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ZoomCentering {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ZoomCentering", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZoomCentering;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ZoomCentering", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ZoomCentering = value;
            }
        }
        
        /// <summary>
        /// Int passed through without range checking.
        /// </summary>
        [DispId(177), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int JPGQuality {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("JPGQuality", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.JPGQuality;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("JPGQuality", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A value such as 150 or -1 is forwarded unchanged. No clamp is applied on this
                // side.
                this.ocx.JPGQuality = value;
            }
        }
        
        /// <summary>
        /// Float passed through; zero is not rejected here.
        /// </summary>
        [DispId(179), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float ZoomFactor {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ZoomFactor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZoomFactor;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ZoomFactor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // As a float, a zoom of one third is stored as about 0.333333343, not an exact
                // third.
                this.ocx.ZoomFactor = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(180)]
        public virtual MetaDrawLib.C_ScaleUnits ScaleUnits {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScaleUnits", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScaleUnits;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScaleUnits", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScaleUnits = value;
            }
        }
        
        /// <summary>
        /// Declared read-write by the interface, so a setter is exposed. Whether the control
        /// accepts the assignment is up to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(183)]
        public virtual short UndoAvailable {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UndoAvailable", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UndoAvailable;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UndoAvailable", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UndoAvailable = value;
            }
        }
        
        /// <summary>
        /// This follows UndoAvailable: a setter exists and forwards the short to the control as it
        /// is.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(184)]
        public virtual short RedoAvailable {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RedoAvailable", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RedoAvailable;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RedoAvailable", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RedoAvailable = value;
            }
        }
        
        /// <summary>
        /// The per-object picture uses the same Image-to-OLE-picture conversion as Picture.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(185), ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image ObjPicture {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.ObjPicture);
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ObjPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ObjPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(186)]
        public virtual MetaDrawLib.C_HotKeys HotKeys {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HotKeys", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HotKeys;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HotKeys", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HotKeys = value;
            }
        }
        
        /// <summary>
        /// Bool passed through to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(187)]
        public virtual bool WarningForUnsupportedOperatingSystem {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WarningForUnsupportedOperatingSystem", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WarningForUnsupportedOperatingSystem;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WarningForUnsupportedOperatingSystem", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WarningForUnsupportedOperatingSystem = value;
            }
        }
        
        /// <summary>
        /// Unlike the other properties, this one never throws when the control is missing. It falls
        /// back to the Forms Enabled state so that the designer and the Forms machinery can use it
        /// before the control exists.
        /// </summary>
        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-514)]
        public override bool Enabled {
            get {
                // Reads from the control only when it exists and its properties are valid.
                // Otherwise the base value is the source of truth.
                if (((this.ocx != null) 
                            && this.PropsValid()))
                {
                    // Here the control's value wins over the Forms one. If the two have drifted
                    // apart, a read returns the control's state.
                    return this.ocx.Enabled;
                }
                // This is reached when the control is missing or its properties are not valid. A
                // read before creation returns what the Forms base holds, which is true for a new
                // Control unless it was set to false.
                return base.Enabled;
            }
            set {
                // The base is updated first and always, so the Forms state stays correct even if
                // the control is not yet created. The control is synced only when present.
                base.Enabled = value;
                // Unlike the getter, the setter does not consult PropsValid. Any non-null ocx
                // receives the value. Trace: with ocx null, setting false stores false in the base
                // and skips the control, and a later read falls through to the base and returns
                // false.
                if ((this.ocx != null))
                {
                    this.ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// The setter writes a window handle into the control, and the value is typed as a 32-bit
        /// int.
        /// </summary>
        [Browsable(false), DispId(-515), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.Int32")]
        public virtual int hWnd {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The int is returned as the control reports it. It is not compared with
                // Control.Handle, which is an IntPtr kept by the Forms base.
                return this.ocx.hWnd;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hWnd = value;
            }
        }

        /// <summary>
        /// Bindable, so data binding may set it. It throws like the other properties if the control
        /// is not yet created.
        /// </summary>
        [Bindable(BindableSupport.Yes), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-520)]
        public virtual MetaDrawLib.C_Appearance Appearance {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Appearance;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A binding that pushes a value before the control exists gets the same
                // InvalidActiveXStateException as a direct write, naming Appearance.
                this.ocx.Appearance = value;
            }
        }
        
        /// <summary>
        /// The negative dispatch ids on Enabled, hWnd, Appearance and BorderStyle fall in the range
        /// OLE reserves for standard members. The control-specific properties use positive ids.
        /// </summary>
        [Bindable(BindableSupport.Yes), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-504)]
        public virtual MetaDrawLib.C_BorderStyle BorderStyle {
            get {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            set {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // As with Appearance, a data-bound write that comes before the control is created
                // throws InvalidActiveXStateException naming BorderStyle rather than being stored
                // for later.
                this.ocx.BorderStyle = value;
            }
        }
    }
}
