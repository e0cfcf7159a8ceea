/*
 * Hosts an ActiveX control, identified by the CLSID below, as a Windows Forms control and exposes
 * it through typed .NET properties, methods and one event. AxHost creates the control instance.
 * AttachInterfaces then stores its _DPrintPkg interface in ocx. CreateSink connects an
 * AxPrintPkgEventMulticaster to the control's _DPrintPkgEvents connection point, and DetachSink
 * breaks that link. Every property and method first checks ocx and throws
 * InvalidActiveXStateException while it is null; otherwise it forwards the call with its arguments
 * and returns the control's result. LayoutSaved is the only event: its handlers are kept in
 * onLayoutSaved and invoked through RaiseOnLayoutSaved.
 */
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using AxPRINTPKGLib;
namespace AxPRINTPKGLib
{
  /// <summary>
  /// The same GUID is passed without braces to the base constructor, so the two strings must be
  /// kept in step. DefaultEvent makes LayoutSaved the event a designer wires up by default, and
  /// DesignTimeVisible lets the control appear in designer tools.
  /// </summary>
  [AxHost.ClsidAttribute("{ee304227-11b1-11d3-abe6-444553540000}")]
  [DesignTimeVisible(true)]
  [DefaultEvent("LayoutSaved")]
  public class AxPrintPkg : AxHost
  {
    /// <summary>
    /// Interface pointer to the live control. It is null until AttachInterfaces succeeds, and each
    /// wrapped member tests it before calling through, so it is the single switch between working
    /// and throwing.
    /// </summary>
    private PRINTPKGLib._DPrintPkg ocx;
    /// <summary>
    /// Receiver object handed to the control's connection point in CreateSink. It is constructed
    /// with a reference to this wrapper.
    /// </summary>
    private AxPrintPkgEventMulticaster eventMulticaster;
    /// <summary>
    /// Handle on the advise connection made in CreateSink, used by DetachSink to disconnect. It
    /// stays null if CreateSink failed before the cookie was built.
    /// </summary>
    private AxHost.ConnectionPointCookie cookie;
    /// <summary>
    /// The body is empty because AxHost drives creation of the ActiveX instance and calls the
    /// overrides below at the points it chooses.
    /// </summary>
    public AxPrintPkg() : base("ee304227-11b1-11d3-abe6-444553540000")
    {
    }
    /// <summary>
    /// Advises the control's _DPrintPkgEvents connection point with the multicaster. It passes ocx,
    /// so it relies on AttachInterfaces having set ocx first. Any failure, such as a null ocx or a
    /// missing connection point, is caught. The control then keeps working, but no event connection
    /// exists and cookie stays null.
    /// </summary>
    protected override void CreateSink()
    {
      try
      {
        eventMulticaster = new AxPrintPkgEventMulticaster(this);
        // ConnectionPointCookie makes the connection in its constructor. The cookie is kept so
        // DetachSink can undo exactly this connection.
        cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(PRINTPKGLib._DPrintPkgEvents));
      }
      catch (System.Exception)
      {
      }
    }
    /// <summary>
    /// Undoes the connection made in CreateSink. When CreateSink produced no cookie, calling
    /// Disconnect on null throws and the catch absorbs it, so detaching still completes quietly.
    /// </summary>
    protected override void DetachSink()
    {
      try
      {
        cookie.Disconnect();
      }
      catch (System.Exception)
      {
      }
    }
    /// <summary>
    /// Casts the ActiveX object returned by GetOcx to _DPrintPkg and stores it. If the cast or the
    /// call throws, the exception is dropped and ocx keeps its previous value, null on first use.
    /// Each wrapped member then reports InvalidActiveXStateException rather than failing inside the
    /// interop layer.
    /// </summary>
    protected override void AttachInterfaces()
    {
      try
      {
        ocx = (PRINTPKGLib._DPrintPkg)GetOcx();
      }
      catch (System.Exception)
      {
      }
    }
    /// <summary>
    /// DispId values run in declaration order from 1 at FocusRow to 45 at RectFlgBold, and each
    /// must equal the control's own dispatch ID, so reordering members must not renumber them.
    /// Hidden keeps the designer from writing the value into form code, so it has to be set at run
    /// time.
    /// </summary>
    [DispId(1)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 FocusRow
    {
      // The guard fails fast, naming the property and PropertyGet. The caller therefore learns
      // which member was used before the control was attached. The same guard, with the member's
      // own name, opens every property and method below.
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("FocusRow", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.FocusRow;
      }
      // The setter uses the same guard with PropertySet, so the exception tells a failed write
      // apart from a failed read.
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("FocusRow", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.FocusRow = (System.Int32)value;
      }
    }
    /// <summary>
    /// String values are forwarded as given. A null string goes straight to the control, which
    /// decides how to treat it.
    /// </summary>
    [DispId(2)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.String LayoutName
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutName", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.String)ocx.LayoutName;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutName", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutName = (System.String)value;
      }
    }
    /// <summary>
    /// This is a plain Int32 forward with no range check here, so any value, negative or large,
    /// reaches the control unchanged.
    /// </summary>
    [DispId(3)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutPaper
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutPaper", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutPaper;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutPaper", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutPaper = (System.Int32)value;
      }
    }
    [DispId(4)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutAngle
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutAngle", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutAngle;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutAngle", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutAngle = (System.Int32)value;
      }
    }
    [DispId(5)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutSizeY
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutSizeY", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutSizeY;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutSizeY", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutSizeY = (System.Int32)value;
      }
    }
    [DispId(6)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutSizeX
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutSizeX", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutSizeX;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutSizeX", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutSizeX = (System.Int32)value;
      }
    }
    /// <summary>
    /// Like every Rect* property, it takes no index or rectangle identifier. Which rectangle a
    /// value applies to is therefore settled inside the control, not tracked by this class.
    /// </summary>
    [DispId(7)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectColumn
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectColumn", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectColumn;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectColumn", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectColumn = (System.Int32)value;
      }
    }
    [DispId(8)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectPosX
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectPosX", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectPosX;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectPosX", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectPosX = (System.Int32)value;
      }
    }
    [DispId(9)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectPosY
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectPosY", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectPosY;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectPosY", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectPosY = (System.Int32)value;
      }
    }
    [DispId(10)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectSizeX
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSizeX", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectSizeX;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSizeX", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectSizeX = (System.Int32)value;
      }
    }
    [DispId(11)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectSizeY
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSizeY", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectSizeY;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSizeY", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectSizeY = (System.Int32)value;
      }
    }
    /// <summary>
    /// Flag-style members are exchanged as Int32 rather than Boolean. The wrapper does not limit
    /// them to 0 or 1, so whatever integer the caller writes is what the control receives.
    /// </summary>
    [DispId(12)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgTate
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgTate", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgTate;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgTate", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgTate = (System.Int32)value;
      }
    }
    [DispId(13)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgUp
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgUp", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgUp;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgUp", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgUp = (System.Int32)value;
      }
    }
    [DispId(14)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgKanjiNum
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgKanjiNum", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgKanjiNum;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgKanjiNum", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgKanjiNum = (System.Int32)value;
      }
    }
    [DispId(15)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgHankaku
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgHankaku", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgHankaku;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgHankaku", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgHankaku = (System.Int32)value;
      }
    }
    [DispId(16)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgKinto
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgKinto", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgKinto;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgKinto", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgKinto = (System.Int32)value;
      }
    }
    [DispId(17)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgFixString
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgFixString", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgFixString;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgFixString", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgFixString = (System.Int32)value;
      }
    }
    [DispId(18)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgReverse
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgReverse", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgReverse;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgReverse", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgReverse = (System.Int32)value;
      }
    }
    [DispId(19)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgZoom
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgZoom", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgZoom;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgZoom", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgZoom = (System.Int32)value;
      }
    }
    /// <summary>
    /// This is a string forward like LayoutName. An empty string and null are passed as they are,
    /// without being converted into each other.
    /// </summary>
    [DispId(20)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.String RectFixStringValue
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFixStringValue", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.String)ocx.RectFixStringValue;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFixStringValue", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFixStringValue = (System.String)value;
      }
    }
    [DispId(21)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.String RectFontName
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFontName", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.String)ocx.RectFontName;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFontName", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFontName = (System.String)value;
      }
    }
    /// <summary>
    /// Font size travels as a string, not a number. Callers format and parse it themselves, for
    /// example writing "10.5" rather than 10.5.
    /// </summary>
    [DispId(22)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.String RectFontSize
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFontSize", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.String)ocx.RectFontSize;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFontSize", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFontSize = (System.String)value;
      }
    }
    [DispId(23)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectSpaceRate
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSpaceRate", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectSpaceRate;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSpaceRate", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectSpaceRate = (System.Int32)value;
      }
    }
    [DispId(24)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectSpaceCharWidth
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSpaceCharWidth", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectSpaceCharWidth;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectSpaceCharWidth", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectSpaceCharWidth = (System.Int32)value;
      }
    }
    [DispId(25)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgLeft
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgLeft", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgLeft;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgLeft", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgLeft = (System.Int32)value;
      }
    }
    [DispId(26)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgVCenter
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgVCenter", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgVCenter;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgVCenter", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgVCenter = (System.Int32)value;
      }
    }
    [DispId(27)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgHCenter
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgHCenter", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgHCenter;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgHCenter", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgHCenter = (System.Int32)value;
      }
    }
    /// <summary>
    /// RectName is a plain string property. SelectRectByName is a separate dispatch call, and this
    /// class makes no link between the two.
    /// </summary>
    [DispId(28)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.String RectName
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectName", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.String)ocx.RectName;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectName", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectName = (System.String)value;
      }
    }
    /// <summary>
    /// Colour is a raw Int32. No conversion to or from System.Drawing.Color happens in this
    /// wrapper.
    /// </summary>
    [DispId(29)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LineColor
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineColor", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LineColor;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineColor", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LineColor = (System.Int32)value;
      }
    }
    [DispId(30)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LineStyle
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineStyle", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LineStyle;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineStyle", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LineStyle = (System.Int32)value;
      }
    }
    [DispId(31)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LineWidth
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineWidth", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LineWidth;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineWidth", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LineWidth = (System.Int32)value;
      }
    }
    /// <summary>
    /// The four Line coordinate properties match the parameter order of AddLine but are separate
    /// dispatch members. Setting them does not call AddLine, and AddLine does not write them from
    /// this side.
    /// </summary>
    [DispId(32)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LineFromX
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineFromX", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LineFromX;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineFromX", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LineFromX = (System.Int32)value;
      }
    }
    [DispId(33)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LineFromY
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineFromY", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LineFromY;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineFromY", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LineFromY = (System.Int32)value;
      }
    }
    [DispId(34)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LineToX
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineToX", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LineToX;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineToX", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LineToX = (System.Int32)value;
      }
    }
    [DispId(35)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LineToY
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineToY", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LineToY;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LineToY", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LineToY = (System.Int32)value;
      }
    }
    /// <summary>
    /// The four LayoutYohaku members, with suffixes B, T, L and R, are independent dispatch
    /// members. Each is read and written on its own, and the wrapper never derives one from
    /// another.
    /// </summary>
    [DispId(36)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutYohakuB
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuB", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutYohakuB;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuB", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutYohakuB = (System.Int32)value;
      }
    }
    [DispId(37)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutYohakuT
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuT", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutYohakuT;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuT", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutYohakuT = (System.Int32)value;
      }
    }
    [DispId(38)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutYohakuL
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuL", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutYohakuL;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuL", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutYohakuL = (System.Int32)value;
      }
    }
    [DispId(39)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutYohakuR
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuR", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutYohakuR;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutYohakuR", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutYohakuR = (System.Int32)value;
      }
    }
    [DispId(40)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutWaku
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutWaku", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutWaku;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutWaku", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutWaku = (System.Int32)value;
      }
    }
    [DispId(41)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 Layout2Page
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("Layout2Page", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.Layout2Page;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("Layout2Page", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.Layout2Page = (System.Int32)value;
      }
    }
    /// <summary>
    /// LayoutZoomH and LayoutZoomV are separate Int32 members. SetZoomPercent is a different call,
    /// and this class does not relate their values.
    /// </summary>
    [DispId(42)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutZoomH
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutZoomH", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutZoomH;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutZoomH", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutZoomH = (System.Int32)value;
      }
    }
    [DispId(43)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 LayoutZoomV
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutZoomV", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.LayoutZoomV;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("LayoutZoomV", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.LayoutZoomV = (System.Int32)value;
      }
    }
    /// <summary>
    /// Although the name reads like an action, this is an Int32 property with a getter and a
    /// setter, not a method. Writing it adds no behaviour in this wrapper beyond the forward.
    /// </summary>
    [DispId(44)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 SaveLayout
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("SaveLayout", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.SaveLayout;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("SaveLayout", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.SaveLayout = (System.Int32)value;
      }
    }
    /// <summary>
    /// DispId 45 is the highest ID used here. A newly added member needs the control's real
    /// dispatch ID, not simply the next number.
    /// </summary>
    [DispId(45)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual System.Int32 RectFlgBold
    {
      get
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgBold", AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return (System.Int32)ocx.RectFlgBold;
      }
      set
      {
        if (ocx == null)
        {
          throw new AxHost.InvalidActiveXStateException("RectFlgBold", AxHost.ActiveXInvokeKind.PropertySet);
        }
        ocx.RectFlgBold = (System.Int32)value;
      }
    }
    /// <summary>
    /// Combined delegate of all LayoutSaved subscribers. It is null when none are attached, which
    /// RaiseOnLayoutSaved checks before invoking.
    /// </summary>
    private EventHandler onLayoutSaved;
    /// <summary>
    /// Custom accessors keep the handlers in onLayoutSaved instead of a compiler-provided field, so
    /// the internal raiser below can reach them.
    /// </summary>
    public event EventHandler LayoutSaved
    {
      // With MethodImplOptions.Synchronized, an instance accessor locks this wrapper while it
      // runs. Two threads subscribing at once therefore cannot overwrite each other's combined
      // delegate.
      [MethodImpl(MethodImplOptions.Synchronized)]
      add
      {
        // Delegate.Combine with a null field simply yields value, so the first subscriber needs no
        // special case. Adding the same handler twice makes it run twice per raise.
        onLayoutSaved = (EventHandler)System.Delegate.Combine(onLayoutSaved, value);
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove
      {
        // Delegate.Remove drops the last matching occurrence and returns null once no handlers
        // remain. Removing a handler that was never added leaves the field unchanged.
        onLayoutSaved = (EventHandler)System.Delegate.Remove(onLayoutSaved, value);
      }
    }
    /// <summary>
    /// Method wrappers report MethodInvoke in the exception, so a log shows a call rather than a
    /// property access. The Boolean from the control is handed back without interpretation.
    /// </summary>
    public virtual System.Boolean SelectLayout(System.Int32 index)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("SelectLayout", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.SelectLayout((System.Int32)index);
      return _retVal;
    }
    /// <summary>
    /// The Int32 result of the control is returned as is. The wrapper neither checks it nor records
    /// it.
    /// </summary>
    public virtual System.Int32 AddLayout()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("AddLayout", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Int32 _retVal = (System.Int32)ocx.AddLayout();
      return _retVal;
    }
    /// <summary>
    /// The control is asked on every call and nothing is cached here, so the count reflects changes
    /// made through any other member.
    /// </summary>
    public virtual System.Int32 GetLayoutCount()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("GetLayoutCount", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Int32 _retVal = (System.Int32)ocx.GetLayoutCount();
      return _retVal;
    }
    /// <summary>
    /// It takes no index, so which layout is affected is decided inside the control. The Boolean
    /// result comes straight from it.
    /// </summary>
    public virtual System.Boolean DeleteLayout()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("DeleteLayout", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.DeleteLayout();
      return _retVal;
    }
    /// <summary>
    /// Nothing is returned, so a caller's only failure signals are the guard's exception or an
    /// exception from the interop call itself.
    /// </summary>
    public virtual void CopyLayout()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("CopyLayout", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.CopyLayout();
    }
    /// <summary>
    /// The index is passed unchecked, so any bounds rule belongs to the control. A null result, if
    /// the control gives one, reaches the caller as null.
    /// </summary>
    public virtual System.String GetPaperName(System.Int32 index)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("GetPaperName", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.String _retVal = (System.String)ocx.GetPaperName((System.Int32)index);
      return _retVal;
    }
    /// <summary>
    /// The index goes to the control unvalidated. The Boolean returned is the control's own answer,
    /// not computed here.
    /// </summary>
    public virtual System.Boolean SelectRect(System.Int32 index)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("SelectRect", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.SelectRect((System.Int32)index);
      return _retVal;
    }
    public virtual System.Int32 GetRectCount()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("GetRectCount", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Int32 _retVal = (System.Int32)ocx.GetRectCount();
      return _retVal;
    }
    /// <summary>
    /// Like AddLayout, it returns the control's Int32 unchanged and keeps no record of it.
    /// </summary>
    public virtual System.Int32 AddRect()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("AddRect", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Int32 _retVal = (System.Int32)ocx.AddRect();
      return _retVal;
    }
    /// <summary>
    /// Like DeleteLayout, it has no index parameter, so the target is decided inside the control.
    /// </summary>
    public virtual System.Boolean DeleteRect()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("DeleteRect", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.DeleteRect();
      return _retVal;
    }
    /// <summary>
    /// The column index is forwarded without bounds checking. The string result is returned as the
    /// control gives it.
    /// </summary>
    public virtual System.String GetColumnName(System.Int32 index)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("GetColumnName", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.String _retVal = (System.String)ocx.GetColumnName((System.Int32)index);
      return _retVal;
    }
    /// <summary>
    /// This is a void forward with no arguments. Any dialog or output is the control's doing, and
    /// this method returns only after the interop call returns.
    /// </summary>
    public virtual void DoPrint()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("DoPrint", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.DoPrint();
    }
    /// <summary>
    /// It differs from DoPrint only in the dispatch member invoked. The wrapper logic is identical.
    /// </summary>
    public virtual void DoPrintPreview()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("DoPrintPreview", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.DoPrintPreview();
    }
    /// <summary>
    /// copies, fromPage and toPage reach the control in that order with no validation. For example,
    /// fromPage 5 with toPage 2, or copies 0, is passed through for the control to handle.
    /// </summary>
    public virtual void DoPrintDirect(System.Int32 copies, System.Int32 fromPage, System.Int32 toPage)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("DoPrintDirect", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.DoPrintDirect((System.Int32)copies, (System.Int32)fromPage, (System.Int32)toPage);
    }
    /// <summary>
    /// It returns the control's Int32 result but does not clear ocx or detach the sink. As far as
    /// this class is concerned, the other members remain callable afterwards.
    /// </summary>
    public virtual System.Int32 TerminateControl()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("TerminateControl", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Int32 _retVal = (System.Int32)ocx.TerminateControl();
      return _retVal;
    }
    /// <summary>
    /// A null or empty name is forwarded as is, and the Boolean result comes from the control's own
    /// matching.
    /// </summary>
    public virtual System.Boolean SelectRectByName(System.String name)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("SelectRectByName", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.SelectRectByName((System.String)name);
      return _retVal;
    }
    /// <summary>
    /// The argument order is fromX, fromY, toX, toY, exactly as the control receives it. For
    /// example, AddLine(0, 0, 100, 0) sends those four values unchanged.
    /// </summary>
    public virtual System.Int32 AddLine(System.Int32 fromX, System.Int32 fromY, System.Int32 toX, System.Int32 toY)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("AddLine", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Int32 _retVal = (System.Int32)ocx.AddLine((System.Int32)fromX, (System.Int32)fromY, (System.Int32)toX, (System.Int32)toY);
      return _retVal;
    }
    /// <summary>
    /// It takes no arguments, so what it tests is decided by the control's current state. The
    /// answer is passed back untouched.
    /// </summary>
    public virtual System.Boolean IsLine()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("IsLine", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.IsLine();
      return _retVal;
    }
    /// <summary>
    /// Row comes before column here and in SetDataArray. Swapping them would silently address a
    /// different cell, because neither index is checked on this side.
    /// </summary>
    public virtual System.String GetDataArray(System.Int32 row, System.Int32 column)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("GetDataArray", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.String _retVal = (System.String)ocx.GetDataArray((System.Int32)row, (System.Int32)column);
      return _retVal;
    }
    /// <summary>
    /// The control is queried each time, and no modified flag is kept in the wrapper.
    /// </summary>
    public virtual System.Boolean IsDataModified()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("IsDataModified", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.IsDataModified();
      return _retVal;
    }
    /// <summary>
    /// This is a void forward. It does not touch any property of this wrapper, all of which live in
    /// the control.
    /// </summary>
    public virtual void ResetPrinter()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("ResetPrinter", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.ResetPrinter();
    }
    /// <summary>
    /// The percentage is forwarded as given, so 150 stays 150. There is no clamping or scaling
    /// here.
    /// </summary>
    public virtual void SetZoomPercent(System.Int32 zoomPercent)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("SetZoomPercent", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.SetZoomPercent((System.Int32)zoomPercent);
    }
    /// <summary>
    /// This is a void forward. The wrapper keeps no copy of the data, so there is nothing local to
    /// clear alongside it.
    /// </summary>
    public virtual void ClearDataArray()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("ClearDataArray", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.ClearDataArray();
    }
    /// <summary>
    /// This forward does not change ocx, the sink or the handler list.
    /// </summary>
    public virtual void CloseWindows()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("CloseWindows", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.CloseWindows();
    }
    /// <summary>
    /// The path string goes to the control unmodified. The wrapper neither checks that the file
    /// exists nor resolves relative paths, and the Boolean result is the control's.
    /// </summary>
    public virtual System.Boolean InitializeControl(System.String filePathStr)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("InitializeControl", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.InitializeControl((System.String)filePathStr);
      return _retVal;
    }
    /// <summary>
    /// Column index and title are passed in that order without checks. A null title is forwarded as
    /// null.
    /// </summary>
    public virtual void SetColTitle(System.Int32 col, System.String title)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("SetColTitle", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.SetColTitle((System.Int32)col, (System.String)title);
    }
    /// <summary>
    /// The arguments are row, column and then the string. They match GetDataArray's order, so a
    /// value written at (2, 3) is read back with GetDataArray(2, 3) from this side.
    /// </summary>
    public virtual void SetDataArray(System.Int32 row, System.Int32 column, System.String dataStr)
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("SetDataArray", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      ocx.SetDataArray((System.Int32)row, (System.Int32)column, (System.String)dataStr);
    }
    /// <summary>
    /// The Boolean returned is the control's own result. The wrapper adds no visibility logic of
    /// its own.
    /// </summary>
    public virtual System.Boolean ShowWindow()
    {
      if (ocx == null)
      {
        throw new AxHost.InvalidActiveXStateException("ShowWindow", AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      System.Boolean _retVal = (System.Boolean)ocx.ShowWindow();
      return _retVal;
    }
    /// <summary>
    /// This is the internal entry for raising LayoutSaved, so only code in this assembly can
    /// trigger it. It passes the given sender and args through rather than substituting this, and
    /// it does nothing when no handler is subscribed.
    /// </summary>
    internal void RaiseOnLayoutSaved(object sender, System.EventArgs e)
    {
      if ((onLayoutSaved != null))
      {
        onLayoutSaved(sender, e);
      }
    }
  }
}
