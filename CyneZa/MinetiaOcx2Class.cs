/*
 * Exposes a registered COM control to managed code as a class whose members have no managed
 * bodies: the runtime forwards each call to the control and marshals the result back. It
 * implements the dispatch interface _DMinetiaOcx2, whose DispIds it must mirror, plus MinetiaOcx2
 * and the event interface _DMinetiaOcx2Events_Event, through which handlers connect to the source
 * interface named in ComSourceInterfaces. Strings cross the boundary as BSTRs in both directions.
 * Properties use DispIds 1 to 16 and methods 0x11 to 0x15, so the two ranges meet without
 * overlapping.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
namespace CyneZa {
    /// <summary>
    /// The attributes map this class onto the registered COM control, so creating it requires the
    /// control's class and licence to be registered.
    /// </summary>
    [ComImport]
    [Guid("35FF7C48-D92C-40E7-A076-37BC9113A9CA")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("CyneZa._DMinetiaOcx2Events\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class MinetiaOcx2Class : _DMinetiaOcx2, MinetiaOcx2, _DMinetiaOcx2Events_Event 
    {
        /// <summary>
        /// Each DispId must equal the one on the matching member of _DMinetiaOcx2, because calls
        /// are routed by DispId rather than by name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string InputAddress();
        /// <summary>
        /// The path is passed as a BSTR and the bool comes straight from the control; no managed
        /// code checks the path first, so a null or empty path reaches the control unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        public virtual extern bool OpenDataFile([MarshalAs(UnmanagedType.BStr)] string DataFilePath);
        /// <summary>
        /// Takes no input, so its bool result depends only on the control's own state.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        public virtual extern bool CheckRegist();
        /// <summary>
        /// DispId 20 is the decimal form of 0x14, which keeps the sequence 0x11 to 0x15 unbroken.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetZipCode();
        /// <summary>
        /// Being void, this call gives the caller no result value to check.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        public virtual extern void CloseWindow();
        /// <summary>
        /// Properties run from DispId 1 to 16 (0x10), just below the first method id 0x11 (17), so
        /// a new member needs an id outside 1 to 0x15 to avoid a clash. Each accessor is its own
        /// extern call, so a get followed by a set is two separate calls into the control.
        /// </summary>
        [DispId(1)] public virtual extern string WindowTitle { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The four window geometry values are separate properties, so changing both position and
        /// size takes four individual calls, with no grouped update in this class.
        /// </summary>
        [DispId(2)] public virtual extern int WindowWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(3)] public virtual extern int WindowHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(4)] public virtual extern int WindowLeft { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(5)] public virtual extern int WindowTop { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The bool properties at DispIds 6 to 8 pass straight through to the control with no
        /// managed logic around them.
        /// </summary>
        [DispId(6)] public virtual extern bool ChimeiPostBar { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(7)] public virtual extern bool ChimeiNoKen { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(8)] public virtual extern bool SpaceInsert { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The string properties at DispIds 9 to 13 marshal as BSTR on get and set, so a returned
        /// string is a managed string, and the control's value changes only when a new string is
        /// set.
        /// </summary>
        [DispId(9)] public virtual extern string AddressStr { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(10)] public virtual extern string ZipCodeStr { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(11)] public virtual extern string KanaStr { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(12)] public virtual extern string CompanyStr { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(13)] public virtual extern string KenStr { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The last three int properties close the property range at DispId 16; values pass through
        /// unchanged, with no managed range check.
        /// </summary>
        [DispId(14)] public virtual extern int ChimeiFontSize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(15)] public virtual extern int QueryBarFontSize { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(16)] public virtual extern int QueryBarZoom { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
    }
}
