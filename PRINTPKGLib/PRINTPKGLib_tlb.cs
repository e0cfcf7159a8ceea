/*
 * Declares the managed COM interop types for a native COM control (TypeLibTypeFlags.FControl) that
 * holds layouts, rectangles, lines and a table of cell text, and prints from them. PrintPkgClass
 * can be created, and each of its members is an extern call that the runtime forwards to the
 * native object by DispId. _DPrintPkg repeats those members with the same numbers: properties use
 * DispIds 1 to 45 and methods use 46 to 73. The PrintPkg interface links the two through its
 * CoClass attribute. Events come back the other way: the control calls LayoutSaved on
 * _DPrintPkgEvents, which _DPrintPkgEvents_SinkHelper implements by passing the call to a stored
 * delegate. Several members take no index and act on state the control already holds, so the order
 * of calls matters, for example a select call before a delete.
 */
namespace PRINTPKGLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///  This class implements the event signatures (defined in Interface <see cref="_DPrintPkgEvents"/>) 
    ///            that are exposed (are available) to Sinks.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DPrintPkgEvents_SinkHelper : _DPrintPkgEvents {
        
        /// <summary>
        /// Holds the handler that LayoutSaved forwards to. It is null until a handler is attached,
        /// and LayoutSaved checks for null before calling it, so an event raised with no handler
        /// attached does nothing.
        /// </summary>
        public _DPrintPkgEvents_LayoutSavedEventHandler m_LayoutSavedDelegate;
        
        /// <summary>
        /// Holds the connection cookie for this sink. It starts at 0 and keeps that value until the
        /// sink is registered with the control's connection point. Unregistering needs the same
        /// cookie, so it must not be overwritten while the sink is connected.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Called through the _DPrintPkgEvents dispatch interface, with DispId 1, when the control
        /// reports that a layout has been saved. The delegate is read twice, once for the check and
        /// once for the call, so clearing the field from another thread between the two could still
        /// lead to a null call.
        /// </summary>
        public void LayoutSaved() {
            // The test guards the only call this method makes. With no handler attached, the event
            // from the control is dropped, and the incoming dispatch call still returns normally.
            if ((m_LayoutSavedDelegate != null)) {
                // The delegate runs synchronously on the thread that delivered the COM call, and
                // the control's call does not return until it finishes. If the field holds a
                // combined delegate, each handler runs in order. An exception from one handler
                // stops the ones after it and propagates back out of this method toward the
                // control.
                m_LayoutSavedDelegate();
            }
        }
        
        /// <summary>
        /// The constructor is internal, so code outside this assembly cannot create a sink
        /// directly; the event plumbing named on _DPrintPkgEvents_Event is the intended creator.
        /// The explicit resets to 0 and null restate the field defaults and mark the sink as not
        /// yet connected.
        /// </summary>
        internal _DPrintPkgEvents_SinkHelper() : 
                base() {
            // The constructor runs before any other code can see the object, so the order of these
            // two resets has no visible effect.
            this.m_dwCookie = 0;
            // Storing a handler later is a plain field write, so a new assignment replaces the old
            // one. To keep several handlers on one sink, combine them with Delegate.Combine.
            // Removing the last one with Delegate.Remove sets the field back to null.
            this.m_LayoutSavedDelegate = null;
        }
    }
    
    /// <summary>
    ///  COM server class 'PrintPkgClass' implementing PRINTPKGLib.PrintPkg 
    ///            and exposing source interface PRINTPKGLib._DPrintPkgEvents
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EE304227-11B1-11D3-ABE6-444553540000"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.ComSourceInterfacesAttribute("PRINTPKGLib._DPrintPkgEvents\0\0"), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    public class PrintPkgClass : _DPrintPkg, PrintPkg, _DPrintPkgEvents_Event {
        
        /// <summary>
        /// Every member of this class is an extern InternalCall, so the runtime routes each call to
        /// the COM object and the DispId must match the control's dispatch table. PreserveSig keeps
        /// the native signature as declared instead of turning a failure HRESULT into an exception,
        /// so the bool and int returns are the only failure signal a caller gets.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual extern void ClearDataArray();
        
        /// <summary>
        /// Takes nothing and returns nothing, so a caller cannot learn from the call whether any
        /// window was open or whether closing worked. ShowWindow, by contrast, reports a bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        public virtual extern void CloseWindows();
        
        /// <summary>
        /// Takes the path of the layout file to load, marshalled as a BSTR. The bool result is the
        /// caller's only sign that loading worked, so the other members should not be used while it
        /// returns false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        public virtual extern bool InitializeControl(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FilePathStr);
        
        /// <summary>
        /// Title is copied into a newly allocated BSTR for the call and freed afterwards. The
        /// control must copy the text if it needs to keep it, and the caller's managed string is
        /// never changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        public virtual extern void SetColTitle(int Col, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title);
        
        /// <summary>
        /// Writes one cell of the row and column table. The valid ranges for Row and Column,
        /// whether they start at 0 or 1, and what happens outside them are set by the control, not
        /// by this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        public virtual extern void SetDataArray(
                    int Row, 
                    int Column, 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DataStr);
        
        /// <summary>
        /// The bool comes back as the dispatch result and is the caller's only sign of the outcome.
        /// Check it before relying on the window.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        public virtual extern bool ShowWindow();
        
        /// <summary>
        /// Returns false when the control rejects the index. SelectLayout, AddLayout,
        /// GetLayoutCount, DeleteLayout and CopyLayout all work on the control's list of layouts.
        /// DeleteLayout and CopyLayout take no argument, so they act on whatever layout the control
        /// currently holds as selected.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        public virtual extern bool SelectLayout(int Index);
        
        /// <summary>
        /// Takes no arguments, so any settings the new layout needs must be applied by later calls.
        /// The int result is passed through from the control unchanged and is not checked here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        public virtual extern int AddLayout();
        
        /// <summary>
        /// Gives the upper bound for a loop over SelectLayout indexes. Whether valid indexes run
        /// from 0 to count - 1 or from 1 to count is up to the control. For a count of 3 that means
        /// 0, 1, 2 or 1, 2, 3, so test one end before relying on either.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        public virtual extern int GetLayoutCount();
        
        /// <summary>
        /// A layout count or index that the caller read before this call may be stale once it
        /// returns true. Read GetLayoutCount again before selecting by index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual extern bool DeleteLayout();
        
        /// <summary>
        /// Returns nothing, so the only way to tell from outside whether a copy was made is to
        /// compare GetLayoutCount before and after. A count that goes from 2 to 3 shows that one
        /// layout was added.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual extern void CopyLayout();
        
        /// <summary>
        /// The runtime copies the returned BSTR into a managed string and frees the native one, so
        /// the caller has nothing to release. The valid range of Index, and the result for an index
        /// outside it, are set by the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPaperName(int Index);
        
        /// <summary>
        /// SelectRect, SelectRectByName, AddRect, DeleteRect and IsLine follow the same pattern as
        /// the layout members. DeleteRect and IsLine take no index, so they depend on the rectangle
        /// selected by an earlier call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        public virtual extern bool SelectRect(int Index);
        
        /// <summary>
        /// Serves as the bound for SelectRect loops, with the same open question of whether indexes
        /// start at 0 or 1. Read it again after AddRect or DeleteRect, since either may change it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        public virtual extern int GetRectCount();
        
        /// <summary>
        /// Like AddLayout, this takes no arguments and returns the control's int unchanged. Any
        /// position, size or flags the new rectangle needs must be set by later calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual extern int AddRect();
        
        /// <summary>
        /// A loop that deletes rectangles one by one should stop as soon as this returns false,
        /// rather than run on a count read before the loop. That way a refusal cannot turn into
        /// repeated calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        public virtual extern bool DeleteRect();
        
        /// <summary>
        /// The column name comes back as a BSTR that the runtime converts to a managed string and
        /// frees. SetColTitle also takes an int column, but nothing in these declarations says the
        /// two use the same numbering.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetColumnName(int Index);
        
        /// <summary>
        /// Takes no arguments, so everything printed must already be in the control, put there by
        /// earlier calls such as SetDataArray. It returns nothing, so a failed print is not visible
        /// here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        public virtual extern void DoPrint();
        
        /// <summary>
        /// Has the same shape as DoPrint: no arguments and no result. It too works only from state
        /// set earlier, and the caller cannot tell from the call whether a preview was shown.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        public virtual extern void DoPrintPreview();
        
        /// <summary>
        /// Prints without going through DoPrint or DoPrintPreview, taking the copy count and the
        /// page range. Any checking of zero or negative copies, or of fromPage greater than toPage,
        /// happens in the control, not here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        public virtual extern void DoPrintDirect(int copies, int fromPage, int toPage);
        
        /// <summary>
        /// Returns an int status from the control rather than throwing, because of PreserveSig.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        public virtual extern int TerminateControl();
        
        /// <summary>
        /// Selects by a name string instead of an index. Check the bool before calling members that
        /// depend on the current rectangle, such as DeleteRect, since a false result gives no sign
        /// of which rectangle, if any, is current.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        public virtual extern bool SelectRectByName([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Takes integer endpoint coordinates in the control's own units and returns an int
        /// produced by the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        public virtual extern int AddLine(int FromX, int FromY, int ToX, int ToY);
        
        /// <summary>
        /// Returns a bool straight from the control, with no arguments. A caller that handles
        /// rectangles and lines differently can test it after a successful select, before reading
        /// the Line or Rect properties.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        public virtual extern bool IsLine();
        
        /// <summary>
        /// Returns the cell text as a BSTR, converted to a managed string. SetDataArray is its
        /// write counterpart and takes the same Row and Column.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDataArray(int Row, int Column);
        
        /// <summary>
        /// Takes no arguments and reports state kept inside the control. Which calls set or clear
        /// that state is decided by the control, not by this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        public virtual extern bool IsDataModified();
        
        /// <summary>
        /// Takes no arguments and returns nothing, so whether the reset took effect cannot be seen
        /// from the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        public virtual extern void ResetPrinter();
        
        /// <summary>
        /// This declaration enforces no range on the int. A value such as 0 or a negative number
        /// reaches the control unchanged, and the control alone decides how to treat it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        public virtual extern void SetZoomPercent(int ZoomPercent);
        /// <summary>
        /// The get and set accessors share DispId 1. The dispatch call tells them apart by its
        /// property-get or property-put flag, so both must keep the same number. Nothing is cached
        /// on the managed side, so each read asks the control again.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)] public virtual extern int FocusRow { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A string property. The getter's BSTR result is copied into a managed string and freed,
        /// and the setter's value is copied into a BSTR for the call, so neither side keeps the
        /// other's buffer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)] public virtual extern string LayoutName { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Declared as an int, while GetPaperName returns a string for an int index. Nothing here
        /// states that this number is such an index, so check the control before passing one into
        /// the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)] public virtual extern int LayoutPaper { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// An int with no range enforced here. Any value, including a negative one, is passed to
        /// the control unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)] public virtual extern int LayoutAngle { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// LayoutSizeY comes before LayoutSizeX in DispId order (5, then 6). Code that works with
        /// DispIds must use these numbers rather than an X-then-Y order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)] public virtual extern int LayoutSizeY { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Each size property is a separate call, so setting both X and Y takes two round trips.
        /// Between them, the control can see the layout with only one value changed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)] public virtual extern int LayoutSizeX { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// This property and the Rect properties after it have no index. Each read or write reaches
        /// whichever rectangle the control holds as current, so a select call that returned true
        /// should come first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)] public virtual extern int RectColumn { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// RectPosX and RectPosY are separate properties, and there is no combined setter among
        /// these members, so moving a rectangle takes two property puts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)] public virtual extern int RectPosX { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The position is an int in the control's own units. A fractional value must be rounded or
        /// cast by the caller before it is assigned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)] public virtual extern int RectPosY { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The size properties accept any int. A zero or negative width is not rejected by this
        /// declaration and reaches the control as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)] public virtual extern int RectSizeX { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Setting this together with RectSizeX needs two separate calls, as with the position
        /// pair.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)] public virtual extern int RectSizeY { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The Flg properties are typed int rather than bool, so values other than 0 and 1 can be
        /// written. Which values the control accepts is up to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)] public virtual extern int RectFlgTate { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Reading a flag returns the int the control stores. Comparing it with 1, rather than
        /// testing for nonzero, would miss any other nonzero value the control uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)] public virtual extern int RectFlgUp { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Each flag is read and written on its own, so changing several flags takes one call per
        /// flag.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)] public virtual extern int RectFlgKanjiNum { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// A write affects only the rectangle that is current when the call is made.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)] public virtual extern int RectFlgHankaku { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Reading this before any select call returns whatever the control reports for its current
        /// state, not a managed default.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)] public virtual extern int RectFlgKinto { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// This int flag sits near RectFixStringValue (DispId 20), which holds text. The
        /// declarations do not link the two, so each must be set on its own.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)] public virtual extern int RectFlgFixString { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Like the other flags, this is a live property on the control, so a value read now can
        /// differ after another caller changes it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)] public virtual extern int RectFlgReverse { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Declared separately from LayoutZoomH, LayoutZoomV and SetZoomPercent. Nothing here ties
        /// this flag to those members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)] public virtual extern int RectFlgZoom { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Text carried as a BSTR in both directions. Assigning it copies the string, so later
        /// reassigning a variable in the caller has no effect on the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)] public virtual extern string RectFixStringValue { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// This declaration does not check the font name against anything, so an unknown name
        /// reaches the control as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)] public virtual extern string RectFontName { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Typed as a string, not an int, although the neighbouring metrics are ints. A numeric
        /// size must be formatted as text before it is assigned, and this declaration does not fix
        /// the format the control expects.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)] public virtual extern string RectFontSize { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// No range is enforced here, so negative values pass through unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)] public virtual extern int RectSpaceRate { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// An int spacing value separate from RectSpaceRate. The declarations say nothing about how
        /// the control combines the two, so set each explicitly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)] public virtual extern int RectSpaceCharWidth { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// RectFlgLeft, RectFlgVCenter and RectFlgHCenter are separate properties. The control
        /// receives them one at a time and may briefly hold a mix of old and new values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)] public virtual extern int RectFlgLeft { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// DispIds 26 and 27 are adjacent but independent, so writing one leaves the other
        /// unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)] public virtual extern int RectFlgVCenter { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// As with every Rect property, the control's current selection decides which rectangle
        /// this refers to, not this call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)] public virtual extern int RectFlgHCenter { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Carried as a BSTR both ways. This declaration does not enforce uniqueness, so if
        /// SelectRectByName matches against these names, duplicate names leave the choice of
        /// rectangle to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)] public virtual extern string RectName { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The Line properties (DispIds 29 to 35) have no index either, so they refer to whatever
        /// item the control currently holds. The color is a plain int, and how its bits are laid
        /// out is not stated here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)] public virtual extern int LineColor { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// An int style value with no range enforced here. The set of styles the control accepts is
        /// up to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)] public virtual extern int LineStyle { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// This declaration does not reject a zero or negative width.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)] public virtual extern int LineWidth { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Together with LineFromY, LineToX and LineToY, this mirrors one of AddLine's four int
        /// parameters, one property per value. Changing all four endpoints therefore takes four
        /// separate puts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)] public virtual extern int LineFromX { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Each coordinate is written by its own call, so the control can see a line with only some
        /// coordinates updated until the last put arrives.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)] public virtual extern int LineFromY { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Nothing here checks that the end differs from the start, so a zero-length line reaches
        /// the control as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)] public virtual extern int LineToX { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The last of the seven Line properties, which run from DispId 29 through 35.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)] public virtual extern int LineToY { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// LayoutYohakuB, LayoutYohakuT, LayoutYohakuL and LayoutYohakuR are four int properties
        /// (DispIds 36 to 39), each set by its own call. They carry no layout index, so they refer
        /// to whatever layout the control currently holds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(36)] public virtual extern int LayoutYohakuB { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// No range is enforced here, so negative values reach the control unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(37)] public virtual extern int LayoutYohakuT { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Independent of the other three in its group, so changing this one leaves them as they
        /// were.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)] public virtual extern int LayoutYohakuL { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The last of the group of four.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)] public virtual extern int LayoutYohakuR { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// This declaration states no range or allowed set of values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)] public virtual extern int LayoutWaku { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Typed int rather than bool, so values other than 0 and 1 are not blocked here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(41)] public virtual extern int Layout2Page { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// LayoutZoomH and LayoutZoomV are separate ints, so a caller that wants the same value on
        /// both must assign each. They are declared apart from SetZoomPercent, and nothing here
        /// links them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)] public virtual extern int LayoutZoomH { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The setter returns nothing, so read the property back after writing it if the control
        /// may alter the value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(43)] public virtual extern int LayoutZoomV { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Declared as an int property rather than a method, so code reaches it by reading or
        /// assigning, each a dispatch call with DispId 44. What a given value does inside the
        /// control is not fixed by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(44)] public virtual extern int SaveLayout { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The highest property DispId. It sits apart from the other Rect flags, which lie between
        /// 12 and 27, so code that walks the flags by DispId range must include it separately.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(45)] public virtual extern int RectFlgBold { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    }
    
    /// <summary>
    /// Links the empty event interface to _DPrintPkgEvents and to _DPrintPkgEvents_SinkHelper,
    /// which is the sink type that receives the control's events. PrintPkgClass implements this
    /// interface; the interface itself declares no members.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_DPrintPkgEvents), typeof(_DPrintPkgEvents_SinkHelper))]
    public interface _DPrintPkgEvents_Event {
    }
    
    /// <summary>
    /// Shares its GUID with _DPrintPkg, so a cast to either one reaches the same COM interface. The
    /// CoClass attribute lets C# code write new PrintPkg(), which creates a PrintPkgClass and
    /// returns it as this interface. The interface adds no members of its own and only combines
    /// _DPrintPkg with the event interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("EE304225-11B1-11D3-ABE6-444553540000"), System.Runtime.InteropServices.CoClassAttribute(typeof(PrintPkgClass))]
    public interface PrintPkg : _DPrintPkg, _DPrintPkgEvents_Event {
    }
    
    /// <summary>
    ///  Interface exposed when PRINTPKGLib.PrintPkg 
    ///            coclasses are instanciated...
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EE304225-11B1-11D3-ABE6-444553540000"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DPrintPkg {
        
        /// <summary>
        /// This dispatch interface, marked InterfaceIsIDispatch, repeats the members of
        /// PrintPkgClass with the same DispIds, from 46 to 73. Calls go through IDispatch by
        /// DispId, so when a member is added or renumbered, the interface and the class must be
        /// changed together.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        void ClearDataArray();
        
        /// <summary>
        /// Called through a _DPrintPkg reference, this becomes an IDispatch call with DispId 47.
        /// The runtime uses the DispId rather than the name, so only the number must match the
        /// control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        void CloseWindows();
        
        /// <summary>
        /// The path string is carried in the dispatch arguments as a BSTR, and the bool result is
        /// converted back from the dispatch return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        bool InitializeControl(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FilePathStr);
        
        /// <summary>
        /// Arguments are sent in declaration order, Col and then Title. Reordering the parameters
        /// here without the control agreeing would send the wrong values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        void SetColTitle(int Col, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title);
        
        /// <summary>
        /// Row and Column come before DataStr, and this order must match both the class declaration
        /// and the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void SetDataArray(
                    int Row, 
                    int Column, 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DataStr);
        
        /// <summary>
        /// The same DispId is used on PrintPkgClass, which is what makes calls through either type
        /// equivalent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        bool ShowWindow();
        
        /// <summary>
        /// Index is an int. A value beyond the count reported by GetLayoutCount is passed as is,
        /// and rejecting it is up to the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        bool SelectLayout(int Index);
        
        /// <summary>
        /// The int is converted from the dispatch return value and handed back unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        int AddLayout();
        
        /// <summary>
        /// Each call asks the control again, because the count is not cached on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        int GetLayoutCount();
        
        /// <summary>
        /// Returns a bool through the dispatch result. A caller that deletes in a loop should stop
        /// on the first false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        bool DeleteLayout();
        
        /// <summary>
        /// Through IDispatch, this is a plain method invoke with an empty argument list.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        void CopyLayout();
        
        /// <summary>
        /// Returns text for an int index. Callers that use the result should allow for a null or
        /// empty string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetPaperName(int Index);
        
        /// <summary>
        /// Check the bool before using the Rect properties, which have no index of their own.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        bool SelectRect(int Index);
        
        /// <summary>
        /// The rectangle count as an int, read again on every call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        int GetRectCount();
        
        /// <summary>
        /// The int result comes back unchanged from the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        int AddRect();
        
        /// <summary>
        /// Returns a bool, so a caller can stop a deletion loop on the first false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        bool DeleteRect();
        
        /// <summary>
        /// Int in, string out. This declaration states no base for the column numbering.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetColumnName(int Index);
        
        /// <summary>
        /// Invoked with no arguments, so the output depends only on state set by earlier calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        void DoPrint();
        
        /// <summary>
        /// Uses the same empty argument list as DoPrint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        void DoPrintPreview();
        
        /// <summary>
        /// Takes three ints in the order copies, fromPage, toPage. One copy of pages 2 to 5 is sent
        /// as (1, 2, 5) exactly, with no adjustment here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        void DoPrintDirect(int copies, int fromPage, int toPage);
        
        /// <summary>
        /// The int status comes back through the dispatch result, and the control decides what its
        /// values mean.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        int TerminateControl();
        
        /// <summary>
        /// Name is passed as a BSTR. Rules such as case sensitivity are the control's.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        bool SelectRectByName([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Takes four ints in the order FromX, FromY, ToX, ToY. A line from (10, 20) to (110, 20)
        /// is sent as AddLine(10, 20, 110, 20), start point first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        int AddLine(int FromX, int FromY, int ToX, int ToY);
        
        /// <summary>
        /// A bool worked out entirely inside the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        bool IsLine();
        
        /// <summary>
        /// Takes Row and then Column, the same order SetDataArray uses for its first two arguments.
        /// The cell text comes back as a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetDataArray(int Row, int Column);
        
        /// <summary>
        /// Takes no arguments, so it reports on state the control already holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        bool IsDataModified();
        
        /// <summary>
        /// Takes no arguments and returns nothing, so a caller gets no confirmation from the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        void ResetPrinter();
        
        /// <summary>
        /// The highest method number. Methods run from 46 to 73 and properties from 1 to 45, so any
        /// new member needs a DispId that the control itself uses for that member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        void SetZoomPercent(int ZoomPercent);
        /// <summary>
        /// Unlike the class properties, these interface accessors carry no MethodImpl attributes.
        /// The runtime still binds each get and set to the DispId through IDispatch.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)] int FocusRow { get; set; }
        /// <summary>
        /// MarshalAs BStr applies to the getter's return value and to the setter's parameter
        /// separately, so both are needed to match the class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)] string LayoutName { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// An int property. A read and a write are two separate dispatch calls with the same
        /// DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)] int LayoutPaper { get; set; }
        /// <summary>
        /// Any int, negative included, is passed through unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)] int LayoutAngle { get; set; }
        /// <summary>
        /// Y comes before X here as well (DispId 5, then 6).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)] int LayoutSizeY { get; set; }
        /// <summary>
        /// Must keep DispId 6 to match PrintPkgClass.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)] int LayoutSizeX { get; set; }
        /// <summary>
        /// Refers to the rectangle the control holds as current.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)] int RectColumn { get; set; }
        /// <summary>
        /// Setting a position takes one put per axis.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)] int RectPosX { get; set; }
        /// <summary>
        /// A whole-number position in the control's units.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)] int RectPosY { get; set; }
        /// <summary>
        /// Zero or negative sizes are not rejected here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)] int RectSizeX { get; set; }
        /// <summary>
        /// A separate put from RectSizeX.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)] int RectSizeY { get; set; }
        /// <summary>
        /// An int flag, so it is not limited to 0 and 1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)] int RectFlgTate { get; set; }
        /// <summary>
        /// Test for nonzero rather than comparing with 1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)] int RectFlgUp { get; set; }
        /// <summary>
        /// An int flag that is set by its own call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)] int RectFlgKanjiNum { get; set; }
        /// <summary>
        /// Applies to the rectangle that is current at the time of the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)] int RectFlgHankaku { get; set; }
        /// <summary>
        /// An int flag with DispId 16.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)] int RectFlgKinto { get; set; }
        /// <summary>
        /// Not linked in code to RectFixStringValue.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)] int RectFlgFixString { get; set; }
        /// <summary>
        /// A live value, not cached on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)] int RectFlgReverse { get; set; }
        /// <summary>
        /// Separate from the LayoutZoom properties and from SetZoomPercent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)] int RectFlgZoom { get; set; }
        /// <summary>
        /// A BSTR in both directions. The control must copy the text on a put to keep it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)] string RectFixStringValue { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// An unknown font name is passed on unchecked.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)] string RectFontName { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// A string, so a numeric size must be formatted as text.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)] string RectFontSize { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// No range is enforced for this int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)] int RectSpaceRate { get; set; }
        /// <summary>
        /// Independent of RectSpaceRate.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)] int RectSpaceCharWidth { get; set; }
        /// <summary>
        /// The first of three adjacent int flags, DispIds 25 to 27.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)] int RectFlgLeft { get; set; }
        /// <summary>
        /// Writing this one leaves RectFlgHCenter unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)] int RectFlgVCenter { get; set; }
        /// <summary>
        /// The last of the three adjacent flags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)] int RectFlgHCenter { get; set; }
        /// <summary>
        /// A BSTR both ways, and uniqueness is not enforced here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)] string RectName { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        /// <summary>
        /// The bit layout of this int is not stated here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)] int LineColor { get; set; }
        /// <summary>
        /// The control decides which style values are valid.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)] int LineStyle { get; set; }
        /// <summary>
        /// A zero or negative width reaches the control unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)] int LineWidth { get; set; }
        /// <summary>
        /// One of the four endpoint properties, each written by its own put.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)] int LineFromX { get; set; }
        /// <summary>
        /// An endpoint property with DispId 33.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)] int LineFromY { get; set; }
        /// <summary>
        /// Nothing checks that the end differs from the start.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)] int LineToX { get; set; }
        /// <summary>
        /// Closes the Line group that runs from 29 to 35.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)] int LineToY { get; set; }
        /// <summary>
        /// The first of four int properties, DispIds 36 to 39.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(36)] int LayoutYohakuB { get; set; }
        /// <summary>
        /// No range is enforced, so negatives pass through.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(37)] int LayoutYohakuT { get; set; }
        /// <summary>
        /// Independent of the other three in its group.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)] int LayoutYohakuL { get; set; }
        /// <summary>
        /// The last of the group of four.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)] int LayoutYohakuR { get; set; }
        /// <summary>
        /// The allowed values are not stated here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)] int LayoutWaku { get; set; }
        /// <summary>
        /// An int, not a bool, so values beyond 0 and 1 are allowed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(41)] int Layout2Page { get; set; }
        /// <summary>
        /// Assigned separately from LayoutZoomV.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)] int LayoutZoomH { get; set; }
        /// <summary>
        /// The setter returns nothing, so read the value back to confirm it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(43)] int LayoutZoomV { get; set; }
        /// <summary>
        /// Reached by reading or assigning, not by calling, with DispId 44.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(44)] int SaveLayout { get; set; }
        /// <summary>
        /// The highest property DispId, kept apart from the other Rect flags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(45)] int RectFlgBold { get; set; }
    }
    
    /// <summary>
    ///  Event interface exposed when PRINTPKGLib.PrintPkg 
    ///            coclasses are instanciated...
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EE304226-11B1-11D3-ABE6-444553540000"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DPrintPkgEvents {
        
        /// <summary>
        /// DispId 1 is the only event the control's source interface declares, which is why the
        /// sink helper handles only LayoutSaved.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void LayoutSaved();
    }
    
    /// <summary>
    /// ComVisible(false) keeps this delegate out of the COM type information. It takes no
    /// arguments, so a handler learns only that a save happened, not which layout was saved.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPrintPkgEvents_LayoutSavedEventHandler();
}
