/*
 * Wraps an ActiveX grid control in a Windows Forms AxHost so managed code can set its properties,
 * call its methods and receive its events. AxHost calls AttachInterfaces, which stores the COM
 * object in ocx, and CreateSink, which connects an AxGridEventMulticaster to the control's
 * GridEvents connection point and keeps the returned cookie. Every public property and method
 * except BackColor, ForeColor, Enabled and Font forwards one-to-one to ocx and throws
 * InvalidActiveXStateException while ocx is null. Those four stock overrides keep a base Control
 * value and fall back to it. Control events come back through the multicaster, which calls the
 * internal RaiseOn methods, and these fire this class's events.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing;

namespace AxMSGrid
{

    /// <summary>
    /// DefaultEvent makes the designer wire RowColChange on double-click, and DefaultProperty
    /// selects _Text in the property grid. The Clsid attribute names the COM class, and the
    /// constructor passes AxHost the same GUID, so the two strings must stay identical.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEventAttribute("RowColChange")]
    [System.ComponentModel.DefaultPropertyAttribute("_Text")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{A8C3B720-0B5A-101B-B22E-00AA0037B2FC}")]
    public class AxGrid : AxHost
    {
        /// <summary>
        /// The attached COM interface. It is null until AttachInterfaces succeeds, and it stays
        /// null if the cast there fails. Each forwarding member tests it before every call.
        /// </summary>
        private MSGrid.IGridCtrl ocx;

        /// <summary>
        /// The sink object built in CreateSink. The field keeps a managed reference to it for as
        /// long as this wrapper lives.
        /// </summary>
        private AxGridEventMulticaster eventMulticaster;

        /// <summary>
        /// The connection handle returned when the sink is attached. DetachSink disconnects through
        /// it. It remains null if CreateSink never ran or threw before the assignment.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// AxHost uses this class id string to create the COM object. It carries the same GUID as
        /// the Clsid attribute, without braces.
        /// </summary>
        public AxGrid() : 
                base("A8C3B720-0B5A-101B-B22E-00AA0037B2FC")
        {
            // Registers AboutBox for the designer's About verb. AboutBox itself throws
            // InvalidActiveXStateException if the control has not been attached yet.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        /// DispId 0 ties this to the dispatch interface's default member. Hidden serialization
        /// keeps the designer from writing it into generated code, so a value set at design time is
        /// not saved. The same holds for every property marked this way.
        /// </summary>
        [DispId(0)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string _Text
        {
            get
            {
                // ocx is null before attach or after a failed cast. The exception names the member
                // and the access kind, here a PropertyGet, so the message shows which access was
                // attempted. The setter below reports PropertySet.
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("_Text", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx._Text;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("_Text", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx._Text = value;
            }
        }

        /// <summary>
        /// Control already has a Text property, so the control's own Text is exposed under this
        /// separate name. It reads and writes ocx.Text, not base.Text.
        /// </summary>
        [DispId(1)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CtlText
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Text;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Text = value;
            }
        }

        /// <summary>
        /// FontName and the FontSize, FontBold, FontItalic, FontStrikethru and FontUnderline
        /// properties below each change a single font attribute directly on the control. Unlike the
        /// Font override, they never touch base.Font, so Control.Font can disagree with the control
        /// until Font is read again while PropsValid() holds.
        /// </summary>
        [DispId(2)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string FontName
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontName;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontName = value;
            }
        }

        /// <summary>
        /// The size is passed as a float with no rounding or range check here. Whatever the control
        /// does with an unsupported size happens on its side of the call.
        /// </summary>
        [DispId(3)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float FontSize
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontSize;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontSize = value;
            }
        }

        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FontBold
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontBold;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontBold", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontBold = value;
            }
        }

        [DispId(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FontItalic
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontItalic;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontItalic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontItalic = value;
            }
        }

        [DispId(6)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FontStrikethru
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontStrikethru;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontStrikethru", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontStrikethru = value;
            }
        }

        [DispId(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool FontUnderline
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FontUnderline;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FontUnderline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FontUnderline = value;
            }
        }

        /// <summary>
        /// Rows, Cols, FixedRows and FixedCols are 16-bit shorts, so callers must cast from int.
        /// For example, a count of 40000 does not fit and fails to compile without an explicit
        /// cast, and the unchecked cast wraps it to -25536.
        /// </summary>
        [DispId(8)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Rows
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Rows", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Rows;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Rows", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Rows = value;
            }
        }

        [DispId(9)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Cols
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Cols", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Cols;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Cols", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Cols = value;
            }
        }

        /// <summary>
        /// No relation to Rows is checked here, for example that FixedRows is below Rows. Any
        /// inconsistent pair goes to the control unchanged.
        /// </summary>
        [DispId(10)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short FixedRows
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedRows", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FixedRows;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedRows", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FixedRows = value;
            }
        }

        [DispId(11)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short FixedCols
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedCols", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FixedCols;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FixedCols", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FixedCols = value;
            }
        }

        /// <summary>
        /// Row and Col are forwarded unvalidated. An out-of-range index is rejected or accepted
        /// only by the control, and any COM error it raises surfaces as an exception from this
        /// setter.
        /// </summary>
        [DispId(12)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Row
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Row", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Row;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Row", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Row = value;
            }
        }

        [DispId(13)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Col
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Col", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Col;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Col", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Col = value;
            }
        }

        /// <summary>
        /// The enum comes from the MSGrid interop types. Its value passes to the control without
        /// conversion.
        /// </summary>
        [DispId(14)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MSGrid.ScrollbarsConstants ScrollBars
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollBars", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollBars;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ScrollBars", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollBars = value;
            }
        }

        [DispId(15)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CellSelected
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CellSelected", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CellSelected;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CellSelected", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CellSelected = value;
            }
        }

        /// <summary>
        /// The string is handed over unchanged. Any delimiter or format rules are the control's,
        /// not enforced here.
        /// </summary>
        [DispId(16)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Clip
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Clip", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Clip;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Clip", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Clip = value;
            }
        }

        /// <summary>
        /// SelStartRow, SelEndRow, SelStartCol and SelEndCol are four separate COM calls. Changing
        /// a selection range therefore takes several setter calls, and the control sees each
        /// intermediate state in turn.
        /// </summary>
        [DispId(17)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short SelStartRow
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelStartRow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelStartRow;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelStartRow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelStartRow = value;
            }
        }

        [DispId(18)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short SelEndRow
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelEndRow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelEndRow;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelEndRow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelEndRow = value;
            }
        }

        [DispId(19)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short SelStartCol
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelStartCol", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelStartCol;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelStartCol", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelStartCol = value;
            }
        }

        [DispId(20)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short SelEndCol
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelEndCol", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelEndCol;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SelEndCol", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelEndCol = value;
            }
        }

        /// <summary>
        /// ComAliasName records that the COM type behind this Image is IPictureDisp. The getter and
        /// setter convert between the two with AxHost's picture helpers on every access.
        /// </summary>
        [ComAliasName(@"stdole.IPictureDisp")]
        [DispId(21)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Image Picture
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Each read converts the control's current IPictureDisp into a new managed Image.
                return AxHost.GetPictureFromIPicture(this.ocx.Picture);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Image is converted to an IPicture object and cast to IPictureDisp, the type
                // the interop interface expects.
                this.ocx.Picture = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        [DispId(22)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool GridLines
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridLines", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridLines;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridLines", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridLines = value;
            }
        }

        /// <summary>
        /// TopRow and LeftCol are forwarded like the other short indices, with no clamping to the
        /// fixed rows or columns.
        /// </summary>
        [DispId(23)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TopRow
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TopRow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TopRow;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TopRow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TopRow = value;
            }
        }

        [DispId(24)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short LeftCol
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LeftCol;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LeftCol = value;
            }
        }

        [DispId(25)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HighLight
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HighLight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HighLight;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HighLight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HighLight = value;
            }
        }

        /// <summary>
        /// The width is a short forwarded as-is. Its units and valid range are decided by the
        /// control.
        /// </summary>
        [DispId(26)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short GridLineWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridLineWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridLineWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridLineWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridLineWidth = value;
            }
        }

        /// <summary>
        /// An override of Control.BackColor. ComAliasName marks the COM side as a 32-bit unsigned
        /// OLE color, which is converted to and from System.Drawing.Color here.
        /// </summary>
        [DispId(-501)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        [ComAliasName("System.UInt32")]
        public override Color BackColor
        {
            get
            {
                // The control's value is used only when it is attached and AxHost reports its
                // properties valid. Otherwise the getter returns the value kept by Control, so
                // reading never throws before attach.
                if (((ocx != null)
                            && PropsValid()))
                {
                    return GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set
            {
                // The base value is stored first, whether or not the control exists. A set made
                // before attach is then still returned by the getter's fallback. For example,
                // setting Red before attach stores Red in base, skips the forward, and reads back
                // Red.
                base.BackColor = value;
                if ((ocx != null))
                {
                    // The Color is turned into an OLE color value for the COM property. The getter
                    // applies the reverse conversion.
                    this.ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }

        /// <summary>
        /// Same pattern as BackColor: read from the control when attached and valid, otherwise from
        /// base. The setter always updates base first and forwards only if ocx is set.
        /// </summary>
        [DispId(-513)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        [ComAliasName("System.UInt32")]
        public override Color ForeColor
        {
            get
            {
                if (((ocx != null)
                            && PropsValid()))
                {
                    return GetColorFromOleColor(this.ocx.ForeColor);
                }
                return base.ForeColor;
            }
            set
            {
                base.ForeColor = value;
                if ((ocx != null))
                {
                    this.ocx.ForeColor = GetOleColorFromColor(value);
                }
            }
        }

        /// <summary>
        /// Enabled needs no conversion, but it follows the same fallback and store-then-forward
        /// order as the color overrides. Disabling before attach therefore changes only Control's
        /// state.
        /// </summary>
        [DispId(-514)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        public override bool Enabled
        {
            get
            {
                if (((ocx != null)
                            && PropsValid()))
                {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set
            {
                base.Enabled = value;
                if ((ocx != null))
                {
                    this.ocx.Enabled = value;
                }
            }
        }

        /// <summary>
        /// Browsable(false) hides this from the property grid. Unlike the stock overrides it has no
        /// fallback and throws when ocx is null. The value is the control's own int, forwarded in
        /// both directions.
        /// </summary>
        [DispId(-515)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [ComAliasName("System.Int32")]
        public virtual int hWnd
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hWnd;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hWnd = value;
            }
        }

        /// <summary>
        /// Font is converted through AxHost's IFont helpers in both directions. As with the colors,
        /// the setter records base.Font before forwarding, so the getter can fall back to it.
        /// </summary>
        [DispId(-512)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        [ComAliasName("stdole.IFontDisp")]
        public override Font Font
        {
            get
            {
                if (((ocx != null)
                            && PropsValid()))
                {
                    return GetFontFromIFont(this.ocx.Font);
                }
                return base.Font;
            }
            set
            {
                base.Font = value;
                if ((ocx != null))
                {
                    // GetIFontFromFont builds a COM font object from the managed Font. The cast
                    // supplies the IFontDisp type the interface declares.
                    this.ocx.Font = ((stdole.IFontDisp)(AxHost.GetIFontFromFont(value)));
                }
            }
        }

        /// <summary>
        /// FillStyle and BorderStyle take MSGrid enum values and forward them unchanged. Their
        /// member names do not collide with any Control member.
        /// </summary>
        [DispId(27)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MSGrid.FillStyleConstants FillStyle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FillStyle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FillStyle = value;
            }
        }

        [DispId(28)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MSGrid.BorderStyleConstants BorderStyle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderStyle = value;
            }
        }

        /// <summary>
        /// The pointer value is the control's enum. Control.Cursor is separate and not synchronised
        /// with it here.
        /// </summary>
        [DispId(39)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual MSGrid.MousePointerConstants MousePointer
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MousePointer;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MousePointer = value;
            }
        }

        /// <summary>
        /// Converted through the same picture helpers as Picture, on every get and set.
        /// </summary>
        [ComAliasName(@"stdole.IPictureDisp")]
        [DispId(40)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Image MouseIcon
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetPictureFromIPicture(this.ocx.MouseIcon);
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MouseIcon = ((stdole.IPictureDisp)(AxHost.GetIPictureFromPicture(value)));
            }
        }

        /// <summary>
        /// Control already declares MouseUp, MouseMove, MouseDown, KeyUp, KeyPress, KeyDown and
        /// Click. The control's own versions of these therefore carry an Event suffix so that both
        /// sets can coexist. Each is raised only through its RaiseOn method.
        /// </summary>
        public event GridEvents_MouseUpEventHandler MouseUpEvent;

        public event GridEvents_MouseMoveEventHandler MouseMoveEvent;

        public event GridEvents_MouseDownEventHandler MouseDownEvent;

        public event GridEvents_KeyUpEventHandler KeyUpEvent;

        public event GridEvents_KeyPressEventHandler KeyPressEvent;

        public event GridEvents_KeyDownEventHandler KeyDownEvent;

        /// <summary>
        /// DblClick, SelChange and RowColChange have no name clash and use plain EventHandler with
        /// an empty EventArgs. RowColChange is the class's designer default event.
        /// </summary>
        public event System.EventHandler DblClick;

        public event System.EventHandler ClickEvent;

        public event System.EventHandler SelChange;

        public event System.EventHandler RowColChange;

        /// <summary>
        /// Named to avoid Control.Refresh. It calls the control's Refresh through ocx and does not
        /// repaint the managed host.
        /// </summary>
        public virtual void CtlRefresh()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Refresh();
        }

        /// <summary>
        /// The short returned by the control is passed back to the caller unchanged. This wrapper
        /// gives it no meaning.
        /// </summary>
        public virtual short RemoveItem(short remRow)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveItem(remRow);
        }

        /// <summary>
        /// index is declared optional for COM-style calls and is forwarded as the same object,
        /// without inspection or conversion.
        /// </summary>
        public virtual short AddItem(string item, [Optional()] object index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddItem(item, index);
        }

        /// <summary>
        /// C# cannot declare named indexed properties. Each of the control's indexed properties is
        /// therefore exposed as a set_ and get_ method pair taking the index first, with the value
        /// in param0.
        /// </summary>
        public virtual void set_ColIsVisible(short index, bool param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColIsVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColIsVisible(index, param0);
        }

        public virtual bool get_ColIsVisible(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColIsVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColIsVisible(index);
        }

        public virtual void set_RowIsVisible(short index, bool param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_RowIsVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_RowIsVisible(index, param0);
        }

        public virtual bool get_RowIsVisible(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_RowIsVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowIsVisible(index);
        }

        /// <summary>
        /// ColPos and RowPos carry int values while their index stays a short. Both are forwarded
        /// without range checks.
        /// </summary>
        public virtual void set_ColPos(short index, int param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColPos(index, param0);
        }

        public virtual int get_ColPos(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColPos(index);
        }

        public virtual void set_RowPos(short index, int param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_RowPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_RowPos(index, param0);
        }

        public virtual int get_RowPos(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_RowPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowPos(index);
        }

        /// <summary>
        /// Alignment values are shorts whose meaning is set by the control. The index selects which
        /// column is affected.
        /// </summary>
        public virtual void set_FixedAlignment(short index, short param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_FixedAlignment", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_FixedAlignment(index, param0);
        }

        public virtual short get_FixedAlignment(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_FixedAlignment", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_FixedAlignment(index);
        }

        /// <summary>
        /// Mirrors the FixedAlignment pair with its own COM methods. Setting one does not touch the
        /// other in this code.
        /// </summary>
        public virtual void set_ColAlignment(short index, short param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColAlignment", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColAlignment(index, param0);
        }

        public virtual short get_ColAlignment(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColAlignment", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColAlignment(index);
        }

        /// <summary>
        /// Widths and heights are ints for one column or row. A new value reaches the control only
        /// through the set_ call.
        /// </summary>
        public virtual void set_ColWidth(short index, int param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ColWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ColWidth(index, param0);
        }

        public virtual int get_ColWidth(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ColWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ColWidth(index);
        }

        public virtual void set_RowHeight(short index, int param0)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_RowHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_RowHeight(index, param0);
        }

        public virtual int get_RowHeight(short index)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_RowHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_RowHeight(index);
        }

        /// <summary>
        /// Also reached through the delegate registered in the constructor. Both paths need ocx
        /// attached.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// Overrides AxHost's hook for connecting events. It builds the sink first, then asks the
        /// control's connection point for the GridEvents interface to call it. Any exception is
        /// caught and dropped. The control then still works, but none of this class's events fire,
        /// and cookie stays null if the connection step threw.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxGridEventMulticaster(this);
                // The cookie connects through ocx, so it relies on AttachInterfaces having already
                // stored the control. The multicaster must exist first because it is the object
                // being connected.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(MSGrid.GridEvents));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Overrides AxHost's hook for disconnecting events. Disconnect releases the connection
        /// made in CreateSink.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink never set cookie, this call throws NullReferenceException, and the
                // catch below absorbs it.
                cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Overrides AxHost's hook for fetching the COM interface used by every forwarding member.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // GetOcx returns the underlying COM object, and the cast selects IGridCtrl. If the
                // cast fails, the exception is swallowed and ocx stays null, so later calls throw
                // InvalidActiveXStateException instead.
                this.ocx = ((MSGrid.IGridCtrl)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// The RaiseOn methods are internal so the multicaster in this assembly can fire them. Each
        /// checks for subscribers, then runs the handlers synchronously inside the control's event
        /// callback. The multicaster reads the event objects back only after they return.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, GridEvents_MouseUpEvent e)
        {
            if ((this.MouseUpEvent != null))
            {
                this.MouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, GridEvents_MouseMoveEvent e)
        {
            if ((this.MouseMoveEvent != null))
            {
                this.MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, GridEvents_MouseDownEvent e)
        {
            if ((this.MouseDownEvent != null))
            {
                this.MouseDownEvent(sender, e);
            }
        }

        /// <summary>
        /// The same event object passed here is read back by the multicaster after this returns.
        /// Any change a handler makes to keyCode or shift goes back to the control.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, GridEvents_KeyUpEvent e)
        {
            if ((this.KeyUpEvent != null))
            {
                this.KeyUpEvent(sender, e);
            }
        }

        /// <summary>
        /// Handlers may replace keyAscii, and the multicaster copies the new value back to the
        /// control's ref parameter once this returns.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, GridEvents_KeyPressEvent e)
        {
            if ((this.KeyPressEvent != null))
            {
                this.KeyPressEvent(sender, e);
            }
        }

        /// <summary>
        /// Fired before KeyPress and KeyUp for the same key if the control raises them in that
        /// order. Its fields are written back the same way as KeyUp's.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, GridEvents_KeyDownEvent e)
        {
            if ((this.KeyDownEvent != null))
            {
                this.KeyDownEvent(sender, e);
            }
        }

        /// <summary>
        /// DblClick and the following raisers carry an empty EventArgs. Subscribers get no data
        /// beyond the sender, which is the AxGrid itself.
        /// </summary>
        internal void RaiseOnDblClick(object sender, System.EventArgs e)
        {
            if ((this.DblClick != null))
            {
                this.DblClick(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            if ((this.ClickEvent != null))
            {
                this.ClickEvent(sender, e);
            }
        }

        /// <summary>
        /// SelChange has no selection data. Handlers read SelStartRow and the related properties
        /// from the sender to see the new range.
        /// </summary>
        internal void RaiseOnSelChange(object sender, System.EventArgs e)
        {
            if ((this.SelChange != null))
            {
                this.SelChange(sender, e);
            }
        }

        /// <summary>
        /// The designer's default event. Like the others it is skipped silently when nothing is
        /// subscribed.
        /// </summary>
        internal void RaiseOnRowColChange(object sender, System.EventArgs e)
        {
            if ((this.RowColChange != null))
            {
                this.RowColChange(sender, e);
            }
        }
    }
}
