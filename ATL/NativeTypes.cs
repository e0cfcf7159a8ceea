// Opaque declarations of the native (MFC, ATL, Win32 and application) types that Module1's pointers name.
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

/// <summary>
/// An empty C# struct has size 1, so these types carry no native layout; every field is reached by
/// explicit byte offsets, and allocation sizes are fixed constants, e.g. 2116 bytes for the view.
/// </summary>
[NativeCppClass] internal struct CObject { }
[NativeCppClass] internal struct CRuntimeClass { }
[NativeCppClass] internal struct CArchive { }
[NativeCppClass] internal struct CDumpContext { }
[NativeCppClass] internal struct CDataExchange { }
[NativeCppClass] internal struct CWnd { }
[NativeCppClass] internal struct CDialog { }
[NativeCppClass] internal struct CFormView { }
[NativeCppClass] internal struct CView { }
[NativeCppClass] internal struct CScrollView { }
[NativeCppClass] internal struct CFrameWnd { }
[NativeCppClass] internal struct CWinApp { }
[NativeCppClass] internal struct CDocument { }
[NativeCppClass] internal struct CDC { }
[NativeCppClass] internal struct CGdiObject { }
[NativeCppClass] internal struct CFont { }
[NativeCppClass] internal struct CBrush { }
[NativeCppClass] internal struct CBitmap { }
[NativeCppClass] internal struct CButton { }
[NativeCppClass] internal struct CComboBox { }
/// <summary>
/// CRect pointers are cast straight to tagRECT pointers for InflateRect, so the native CRect must
/// begin with the four RECT ints.
/// </summary>
[NativeCppClass] internal struct CRect { }
[NativeCppClass] internal struct CSize { }
[NativeCppClass] internal struct CPrintInfo { }
[NativeCppClass] internal struct CRectTracker { }
[NativeCppClass] internal struct AFX_MSGMAP { }
[NativeCppClass] internal struct AFX_MODULE_STATE { }
[NativeCppClass] internal struct CGALLARIXApp { }
[NativeCppClass] internal struct CGALLARIXDoc { }
[NativeCppClass] internal struct CGALLARIXView { }
[NativeCppClass] internal struct CAboutDlg { }
[NativeCppClass] internal struct CMainFrame { }
[NativeCppClass] internal struct CFormRightView { }
[NativeCppClass] internal struct CLayoutRect { }
[NativeCppClass] internal struct CLayoutUndo { }
[NativeCppClass] internal struct CSplitterWndFix { }
[NativeCppClass] internal struct TrackerPtrArray { }
[NativeCppClass] internal struct LayoutUndoPtrArray { }
[NativeCppClass] internal struct LayoutArray { }
[NativeCppClass] internal struct StringBuffer { }
/// <summary>
/// Each buffer's first slot is its data pointer, and offset 4 is inline storage; the pointer is
/// freed only when it no longer equals that inline address.
/// </summary>
[NativeCppClass] internal struct CharBuffer { }
[NativeCppClass] internal struct ByteBuffer { }
[NativeCppClass] internal struct HWND__ { }
[NativeCppClass] internal struct HDC__ { }
[NativeCppClass] internal struct HBITMAP__ { }
[NativeCppClass] internal struct HBRUSH__ { }
[NativeCppClass] internal struct HICON__ { }
[NativeCppClass] internal struct HINSTANCE__ { }
[NativeCppClass] internal struct HMENU__ { }
[NativeCppClass] internal struct IDispatch { }
[NativeCppClass] internal struct tagRECT { }
[NativeCppClass] internal struct tagCREATESTRUCTA { }
[NativeCppClass] internal struct tagLOGFONTA { }
[NativeCppClass] internal struct _GUID { }
/// <summary>
/// These four fix their sizes because the native size matters: CPoint and tagVARIANT are passed by
/// value, and a rectangle is read as two 8-byte tagPOINTs when DPtoLP gets a count of 2.
/// </summary>
[NativeCppClass, StructLayout(LayoutKind.Sequential, Size = 8)] internal struct CPoint { }
[NativeCppClass, StructLayout(LayoutKind.Sequential, Size = 8)] internal struct tagPOINT { }
[NativeCppClass, StructLayout(LayoutKind.Sequential, Size = 8)] internal struct tagSIZE { }
[NativeCppClass, StructLayout(LayoutKind.Sequential, Size = 16)] internal struct tagVARIANT { }

namespace ATL
{
	[NativeCppClass] internal struct CImage { }
	/// <summary>
	/// A SafeAllocaBuffer's first pointer slot is the list head; each node's first slot links to
	/// the next node, and the caller's data starts 8 bytes in.
	/// </summary>
	internal struct _ATL_SAFE_ALLOCA_IMPL { [NativeCppClass] internal struct SafeAllocaBuffer { [NativeCppClass] internal struct CAtlSafeAllocBufferNode { } } }
}
