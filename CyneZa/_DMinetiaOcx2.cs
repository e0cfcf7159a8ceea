/*
 * Declares the COM control's dispatch interface, giving each method and property the DispId that a
 * call through IDispatch uses to reach it. MinetiaOcx2Class implements it with the same DispIds
 * and marshalling, so the two files have to change together. Its type library flags mark it as
 * hidden and dispatchable.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace CyneZa {
    /// <summary>
    /// This is a dispatch-only interface, so calls resolve at run time by DispId and a wrong number
    /// fails only when the member is invoked.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("ED82E65F-6053-4720-B734-4226E91AE82C")]
    public interface _DMinetiaOcx2 {
        /// <summary>
        /// Methods take DispIds 0x11 to 0x15 (17 to 21), directly after the properties' 1 to 16.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string InputAddress();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        bool OpenDataFile([MarshalAs(UnmanagedType.BStr)] string DataFilePath);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        bool CheckRegist();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetZipCode();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void CloseWindow();
        /// <summary>
        /// These accessors carry no MethodImpl attributes, unlike the class; the string ones still
        /// marshal as BSTR on the get return and the set parameter, as in the class.
        /// </summary>
        [DispId(1)] string WindowTitle { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(2)] int WindowWidth { get; set; }
        [DispId(3)] int WindowHeight { get; set; }
        [DispId(4)] int WindowLeft { get; set; }
        [DispId(5)] int WindowTop { get; set; }
        [DispId(6)] bool ChimeiPostBar { get; set; }
        [DispId(7)] bool ChimeiNoKen { get; set; }
        [DispId(8)] bool SpaceInsert { get; set; }
        /// <summary>
        /// The five string properties hold DispIds 9 to 13 and, like WindowTitle, use BSTR on both
        /// accessors.
        /// </summary>
        [DispId(9)] string AddressStr { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(10)] string ZipCodeStr { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(11)] string KanaStr { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(12)] string CompanyStr { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(13)] string KenStr { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(14)] int ChimeiFontSize { get; set; }
        [DispId(15)] int QueryBarFontSize { get; set; }
        [DispId(16)] int QueryBarZoom { get; set; }
    }
}
