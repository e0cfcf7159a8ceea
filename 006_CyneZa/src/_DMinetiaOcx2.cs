using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace CyneZa {
    /// <summary>
    /// This is a dispatch-only interface, so calls resolve at run time by DispId and a wrong number
    /// fails only when the member is invoked.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("ED82E65F-6053-4720-B734-4226E91AE82C")]
    public interface _DMinetiaOcx2 {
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
    }
}
