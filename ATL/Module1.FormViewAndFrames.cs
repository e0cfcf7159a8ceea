/*
 * Managed glue for an MFC form view, main frame, layout rectangles and splitter: native imports
 * for window, GDI, accessibility and memory calls, plus helpers that reach into native objects at
 * fixed byte offsets. Factory methods allocate fixed-size raw blocks, run a constructor, and free
 * the block if that constructor throws. The form view's data exchange binds 22 controls to members
 * spaced 84 bytes apart. The ApplyOption methods use those members' window handles to keep six
 * buttons exclusive and record the chosen option in the object read from module state. Buffer,
 * copy and add helpers turn failures into MFC exceptions or error codes.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using ATL;
using Microsoft.VisualC;

internal partial class Module1
{
	/// <summary>
	/// ThisCall imports take the native object pointer as their first argument, as a C++ member
	/// function would.
	/// </summary>
	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe void GetWindowExt(CDC* dc, tagSIZE* size);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int SendMessageA(HWND__* hWnd, uint msg, uint wParam, int lParam);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	public static extern unsafe int AttachBitmapHandle(CGdiObject* gdiObject, void* handle);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe int Rectangle(HDC__* hdc, int left, int top, int right, int bottom);

	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	public static extern unsafe int DPtoLP(HDC__* hdc, tagPOINT* points, int count);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern void AfxThrowInvalidArgException();

	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	[DllImport("ATL", CallingConvention = CallingConvention.Cdecl, SetLastError = true)]
	public static extern unsafe int memcpy_s(void* destination, uint destinationSize, void* source, uint count);

	[SuppressUnmanagedCodeSecurity]
	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe AFX_MODULE_STATE* AfxGetModuleState();

	[DllImport("ATL", CallingConvention = CallingConvention.Cdecl, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe void* malloc(uint size);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern void AfxThrowMemoryException();

	[SuppressUnmanagedCodeSecurity]
	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern void AfxThrowOleException(int sc);

	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	[DllImport("ATL", CallingConvention = CallingConvention.Cdecl, SetLastError = true)]
	public static extern unsafe void free(void* memory);

	[MethodImpl(MethodImplOptions.Unmanaged)]
	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int AccessibleHitTest(CWnd* wnd, int xLeft, int yTop, tagVARIANT* pvarChild);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	public static extern unsafe int AccessibleLocation(CWnd* wnd, tagVARIANT varChild, int* pxLeft, int* pyTop, int* pcxWidth, int* pcyHeight);

	[MethodImpl(MethodImplOptions.Unmanaged)]
	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int AccessibleName(CWnd* wnd, tagVARIANT varChild, char** pszName);

	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe int AccessibleChild(CWnd* wnd, tagVARIANT varChild, IDispatch** ppdispChild);

	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int GetAccessibleChildCount(CWnd* wnd);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int FillRect(HDC__* hdc, tagRECT* rect, HBRUSH__* brush);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int InflateRect(tagRECT* rect, int dx, int dy);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe HBITMAP__* LoadBitmapA(HINSTANCE__* instance, sbyte* bitmapName);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe HINSTANCE__* AfxFindResourceHandle(sbyte* name, sbyte* type);

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe void DDX_Control(CDataExchange* pDX, int controlId, CWnd* control);

	[SuppressUnmanagedCodeSecurity]
	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe CRuntimeClass* GetFormRightViewRuntimeClass();

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int DestroyMenu(HMENU__* menu);

	[DllImport("ATL", CallingConvention = CallingConvention.ThisCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe int CreateFrameWindow(CFrameWnd* frame, tagCREATESTRUCTA* cs);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	public static extern unsafe CRuntimeClass* GetMainFrameRuntimeClass();

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public static extern unsafe CRuntimeClass* GetLayoutRuntimeClass();

	[DllImport("ATL", CallingConvention = CallingConvention.StdCall, SetLastError = true)]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged)]
	public static extern unsafe CRuntimeClass* GetSplitterFixRuntimeClass();

	/// <summary>
	/// The CDC pointer is read as raw memory: the device-context handle is taken from 4 bytes in,
	/// and the rectangle's four ints are passed in left, top, right, bottom order.
	/// </summary>
	internal static unsafe int DrawRect(CDC* dc, tagRECT* lpRect)
	{
		int* bounds = (int*)lpRect;
		return Rectangle(*(HDC__**)((byte*)dc + 4), bounds[0], bounds[1], bounds[2], bounds[3]);
	}

	/// <summary>
	/// The rectangle is handed to DPtoLP as two points, its top-left and bottom-right corners, and
	/// converted in place. The handle used here is the one stored 8 bytes into the CDC.
	/// </summary>
	internal static unsafe void DeviceToLogicalRect(CDC* dc, tagRECT* lpRect)
	{
		DPtoLP(*(HDC__**)((byte*)dc + 8), (tagPOINT*)lpRect, 2);
	}

	/// <summary>
	/// Math.Abs throws OverflowException for int.MinValue rather than wrapping.
	/// </summary>
	internal static int abs(int _X)
	{
		return Math.Abs(_X);
	}

	/// <summary>
	/// Walks the 16 bytes in order. A byte lower than its partner returns 0 at once, and a higher
	/// one ends the loop and returns 0. The result is 1 only when all 16 match, checked when num
	/// reaches 1 on the last byte.
	/// </summary>
	internal static unsafe int IsEqualGUID(_GUID* rguid1, _GUID* rguid2)
	{
		byte* ptr = (byte*)rguid1;
		byte* ptr2 = (byte*)rguid2;
		uint num = 16;
		byte b = *ptr;
		byte b2 = *ptr2;
		if (b < b2)
		{
			return 0;
		}
		while (b <= b2)
		{
			if (num == 1)
			{
				return 1;
			}
			num--;
			ptr++;
			ptr2++;
			b = *ptr;
			b2 = *ptr2;
			if (b < b2)
			{
				return 0;
			}
		}
		return 0;
	}

	internal static unsafe void CopySecure(void* _S1, uint _S1max, void* _S2, uint _N)
	{
		// memcpy_s results 0 and 80 return normally. Result 12 raises a memory exception, and 22,
		// 34 or any other value raises an invalid-argument exception.
		switch (memcpy_s(_S1, _S1max, _S2, _N))
		{
		case 0:
		case 80:
			return;
		case 12:
			AfxThrowMemoryException();
			break;
		case 22:
		case 34:
			AfxThrowInvalidArgException();
			break;
		}
		AfxThrowInvalidArgException();
	}

	/// <summary>
	/// The one code mapped to a memory exception is the one the buffer allocators pass when malloc
	/// fails. Every other code becomes an OLE exception carrying hr.
	/// </summary>
	internal static void ThrowOleError(int hr)
	{
		if (hr == -2147024882)
		{
			AfxThrowMemoryException();
		}
		AfxThrowOleException(hr);
	}

	/// <summary>
	/// Each block carries an 8-byte header that links it into a list headed by the buffer's first
	/// pointer field. For a 100-byte request, malloc gets 108, the new node points at the old head,
	/// becomes the head, and the caller receives node+8.
	/// </summary>
	internal static unsafe void* AllocateSafe(_ATL_SAFE_ALLOCA_IMPL.SafeAllocaBuffer* buffer, uint nRequestedSize)
	{
		uint nBytes = default(uint);
		// Guards the +8 against wrap-around. A request within 8 of uint.MaxValue goes to
		// ThrowOleError instead of allocating.
		if (uint.MaxValue - nRequestedSize >= 8)
		{
			nBytes = nRequestedSize + 8;
		}
		else
		{
			ThrowOleError(-2147024809);
		}
		_ATL_SAFE_ALLOCA_IMPL.SafeAllocaBuffer.CAtlSafeAllocBufferNode* ptr = (_ATL_SAFE_ALLOCA_IMPL.SafeAllocaBuffer.CAtlSafeAllocBufferNode*)malloc(nBytes);
		// A failed malloc returns null without touching the list.
		if (ptr == null)
		{
			return null;
		}
		*(void**)ptr = *(void**)buffer;
		*(void**)buffer = ptr;
		return (byte*)ptr + 8;
	}

	/// <summary>
	/// Overflow leaves *ptResult unchanged and returns an error code. For example, 0xFFFFFFF0 +
	/// 0x20 fails, while 0xFFFFFFF0 + 0x0F stores 0xFFFFFFFF and returns 0.
	/// </summary>
	internal static unsafe int SafeAdd(uint* ptResult, uint tLeft, uint tRight)
	{
		if (uint.MaxValue - tLeft < tRight)
		{
			return -2147024809;
		}
		*ptResult = tLeft + tRight;
		return 0;
	}

	/// <summary>
	/// Allocates the 2116-byte object and constructs it with acu. flag is set only after
	/// construction finishes, so if acu throws, the finally block passes the raw block and wg to
	/// ___CxxCallUnwindDelDtor. A null allocation yields null.
	/// </summary>
	internal static unsafe CObject* CreateFormRightView()
	{
		CFormRightView* ptr = (CFormRightView*)@new(2116u);
		bool flag = false;
		CFormRightView* result;
		try
		{
			if (ptr != null)
			{
				result = acu(ptr);
				flag = true;
			}
			else
			{
				result = null;
				flag = true;
			}
		}
		finally
		{
			if (!flag)
			{
				___CxxCallUnwindDelDtor((delegate*<void*, void>)(&wg), ptr);
			}
		}
		return (CObject*)result;
	}

	internal static unsafe CRuntimeClass* GetFormRightViewClass()
	{
		return GetFormRightViewRuntimeClass();
	}

	/// <summary>
	/// Binds 22 control ids to member windows 84 bytes apart, from offset 268 to 2032. The last
	/// member therefore ends at 2116, the size CreateFormRightView allocates.
	/// </summary>
	internal static unsafe void DoFormRightViewDataExchange(CFormRightView* view, CDataExchange* pDX)
	{
		DDX_Control(pDX, 1003, (CWnd*)((byte*)view + 268));
		DDX_Control(pDX, 1004, (CWnd*)((byte*)view + 352));
		DDX_Control(pDX, 1018, (CWnd*)((byte*)view + 436));
		DDX_Control(pDX, 1017, (CWnd*)((byte*)view + 520));
		DDX_Control(pDX, 1013, (CWnd*)((byte*)view + 604));
		DDX_Control(pDX, 1015, (CWnd*)((byte*)view + 688));
		DDX_Control(pDX, 1014, (CWnd*)((byte*)view + 772));
		DDX_Control(pDX, 1016, (CWnd*)((byte*)view + 856));
		DDX_Control(pDX, 1002, (CWnd*)((byte*)view + 940));
		DDX_Control(pDX, 1019, (CWnd*)((byte*)view + 1024));
		DDX_Control(pDX, 1000, (CWnd*)((byte*)view + 1108));
		DDX_Control(pDX, 1022, (CWnd*)((byte*)view + 1192));
		DDX_Control(pDX, 1011, (CWnd*)((byte*)view + 1276));
		DDX_Control(pDX, 1012, (CWnd*)((byte*)view + 1360));
		DDX_Control(pDX, 1007, (CWnd*)((byte*)view + 1444));
		DDX_Control(pDX, 1009, (CWnd*)((byte*)view + 1528));
		DDX_Control(pDX, 1008, (CWnd*)((byte*)view + 1612));
		DDX_Control(pDX, 1010, (CWnd*)((byte*)view + 1696));
		DDX_Control(pDX, 1023, (CWnd*)((byte*)view + 1780));
		DDX_Control(pDX, 1020, (CWnd*)((byte*)view + 1864));
		DDX_Control(pDX, 1001, (CWnd*)((byte*)view + 1948));
		DDX_Control(pDX, 1031, (CWnd*)((byte*)view + 2032));
	}

	internal static unsafe AFX_MSGMAP* GetFormRightViewMessageMap(CFormRightView* view)
	{
		return acz();
	}

	/// <summary>
	/// Handle offsets here are member offsets plus 32, where SetButtonCheck finds a button's
	/// handle: 300 is the control bound at 268 (id 1003), and 636, 720, 804, 888 and 1896 are ids
	/// 1013, 1015, 1014, 1016 and 1020. When this button's masked state from message 242 is 1, the
	/// other five get message 241 with 0, as SetButtonCheck(…, 0) sends, and the field 168 bytes
	/// into the object at module state + 4 becomes 1.
	/// </summary>
	internal static unsafe void ApplyOption1(CFormRightView* view)
	{
		CGALLARIXApp* ptr = *(CGALLARIXApp**)((byte*)AfxGetModuleState() + 4);
		if ((SendMessageA(*(HWND__**)((byte*)view + 300), 242u, 0u, 0) & 3) == 1)
		{
			SendMessageA(*(HWND__**)((byte*)view + 636), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 1896), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 720), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 804), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 888), 241u, 0u, 0);
			*(int*)((byte*)ptr + 168) = 1;
		}
		else
		{
			*(int*)((byte*)ptr + 168) = 0;
		}
	}

	/// <summary>
	/// Same scheme as ApplyOption1, keyed on the button at handle offset 636 (id 1013), recording
	/// 2.
	/// </summary>
	internal static unsafe void ApplyOption2(CFormRightView* view)
	{
		CGALLARIXApp* ptr = *(CGALLARIXApp**)((byte*)AfxGetModuleState() + 4);
		if ((SendMessageA(*(HWND__**)((byte*)view + 636), 242u, 0u, 0) & 3) == 1)
		{
			SendMessageA(*(HWND__**)((byte*)view + 300), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 1896), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 720), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 804), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 888), 241u, 0u, 0);
			*(int*)((byte*)ptr + 168) = 2;
		}
		else
		{
			*(int*)((byte*)ptr + 168) = 0;
		}
	}

	/// <summary>
	/// Keyed on the button at handle offset 720 (id 1015). This records 4, so the stored value
	/// follows the method name, not the order of the members.
	/// </summary>
	internal static unsafe void ApplyOption4(CFormRightView* view)
	{
		CGALLARIXApp* ptr = *(CGALLARIXApp**)((byte*)AfxGetModuleState() + 4);
		if ((SendMessageA(*(HWND__**)((byte*)view + 720), 242u, 0u, 0) & 3) == 1)
		{
			SendMessageA(*(HWND__**)((byte*)view + 636), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 300), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 1896), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 804), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 888), 241u, 0u, 0);
			*(int*)((byte*)ptr + 168) = 4;
		}
		else
		{
			*(int*)((byte*)ptr + 168) = 0;
		}
	}

	/// <summary>
	/// Keyed on the button at handle offset 804 (id 1014), recording 5.
	/// </summary>
	internal static unsafe void ApplyOption5(CFormRightView* view)
	{
		CGALLARIXApp* ptr = *(CGALLARIXApp**)((byte*)AfxGetModuleState() + 4);
		if ((SendMessageA(*(HWND__**)((byte*)view + 804), 242u, 0u, 0) & 3) == 1)
		{
			SendMessageA(*(HWND__**)((byte*)view + 636), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 300), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 1896), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 720), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 888), 241u, 0u, 0);
			*(int*)((byte*)ptr + 168) = 5;
		}
		else
		{
			*(int*)((byte*)ptr + 168) = 0;
		}
	}

	/// <summary>
	/// Keyed on the button at handle offset 888 (id 1016), recording 3.
	/// </summary>
	internal static unsafe void ApplyOption3(CFormRightView* view)
	{
		CGALLARIXApp* ptr = *(CGALLARIXApp**)((byte*)AfxGetModuleState() + 4);
		if ((SendMessageA(*(HWND__**)((byte*)view + 888), 242u, 0u, 0) & 3) == 1)
		{
			SendMessageA(*(HWND__**)((byte*)view + 636), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 300), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 1896), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 720), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 804), 241u, 0u, 0);
			*(int*)((byte*)ptr + 168) = 3;
		}
		else
		{
			*(int*)((byte*)ptr + 168) = 0;
		}
	}

	/// <summary>
	/// Keyed on the button at handle offset 1896 (id 1020), recording 6.
	/// </summary>
	internal static unsafe void ApplyOption6(CFormRightView* view)
	{
		CGALLARIXApp* ptr = *(CGALLARIXApp**)((byte*)AfxGetModuleState() + 4);
		if ((SendMessageA(*(HWND__**)((byte*)view + 1896), 242u, 0u, 0) & 3) == 1)
		{
			SendMessageA(*(HWND__**)((byte*)view + 636), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 300), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 720), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 804), 241u, 0u, 0);
			SendMessageA(*(HWND__**)((byte*)view + 888), 241u, 0u, 0);
			*(int*)((byte*)ptr + 168) = 6;
		}
		else
		{
			*(int*)((byte*)ptr + 168) = 0;
		}
	}

	/// <summary>
	/// The element count is read from 8 bytes into the array and the data pointer from 4 bytes in.
	/// For a count of 3, indexes 0 to 2 return the address of that slot, while -1 or 3 raise an
	/// invalid-argument exception.
	/// </summary>
	internal static unsafe CLayoutRect** GetLayoutRectPtr(LayoutArray* array, int nIndex)
	{
		if (nIndex >= 0 && nIndex < *(int*)((byte*)array + 8))
		{
			return *(CLayoutRect***)((byte*)array + 4) + nIndex;
		}
		AfxThrowInvalidArgException();
		return null;
	}

	/// <summary>
	/// The accessibility helpers forward to the imported CWnd routines with the view cast to CWnd.
	/// </summary>
	internal static unsafe int HitTestAccessible(CFormView* view, int xLeft, int yTop, tagVARIANT* pvarChild)
	{
		return AccessibleHitTest((CWnd*)view, xLeft, yTop, pvarChild);
	}

	/// <summary>
	/// The parameter order differs from the import, which takes varChild before the four
	/// out-pointers.
	/// </summary>
	internal static unsafe int GetAccessibleLocation(CFormView* view, int* pxLeft, int* pyTop, int* pcxWidth, int* pcyHeight, tagVARIANT varChild)
	{
		return AccessibleLocation((CWnd*)view, varChild, pxLeft, pyTop, pcxWidth, pcyHeight);
	}

	internal static unsafe int GetAccessibleName(CFormView* view, tagVARIANT varChild, char** pszName)
	{
		return AccessibleName((CWnd*)view, varChild, pszName);
	}

	internal static unsafe int GetAccessibleChild(CFormView* view, tagVARIANT varChild, IDispatch** ppdispChild)
	{
		return AccessibleChild((CWnd*)view, varChild, ppdispChild);
	}

	/// <summary>
	/// Writes the count through the out-pointer and returns 0 whatever that count is.
	/// </summary>
	internal static unsafe int GetAccessibleChildCount(CFormView* view, int* pcountChildren)
	{
		*pcountChildren = GetAccessibleChildCount((CWnd*)view);
		return 0;
	}

	internal static unsafe void FillRectWithBrush(CDC* dc, tagRECT* lpRect, CBrush* pBrush)
	{
		// A null CBrush passes a null brush handle. Otherwise the handle is read from 4 bytes into
		// the CBrush.
		HBRUSH__* ptr = ((!(pBrush == null)) ? *(HBRUSH__**)((byte*)pBrush + 4) : null);
		FillRect(*(HDC__**)((byte*)dc + 4), lpRect, ptr);
	}

	internal static unsafe void InflateRectangle(CRect* rect, int x, int y)
	{
		// The offsets are negated, so positive values shrink the rectangle. With x = y = 2,
		// (0,0,10,10) becomes (2,2,8,8).
		InflateRect((tagRECT*)rect, -x, -y);
	}

	internal static unsafe HBITMAP__* SetButtonBitmap(CButton* button, HBITMAP__* hBitmap)
	{
		// The bitmap handle travels as the int lParam, and the send result is reinterpreted as a
		// bitmap handle.
		return (HBITMAP__*)SendMessageA(*(HWND__**)((byte*)button + 32), 247u, 0u, (int)hBitmap);
	}

	internal static unsafe int LoadBitmapResource(CBitmap* bitmap, uint nIDResource)
	{
		// The id is cut to 16 bits and used as a pointer in the integer-resource form. For
		// example, 0x10065 becomes 0x0065.
		sbyte* nRes = (sbyte*)(ushort)nIDResource;
		// The same numeric id is used first, with numeric type 2, to find the module holding the
		// resource, then to load it from that module. The loaded handle is then attached to the
		// CBitmap.
		return AttachBitmapHandle((CGdiObject*)bitmap, LoadBitmapA(AfxFindResourceHandle(nRes, (sbyte*)2), nRes));
	}

	internal static unsafe int SetComboSelection(CComboBox* comboBox, int nSelect)
	{
		// nSelect is reinterpreted as unsigned, so -1 arrives as 0xFFFFFFFF.
		return SendMessageA(*(HWND__**)((byte*)comboBox + 32), 334u, (uint)nSelect, 0);
	}

	internal static unsafe void SetButtonCheck(CButton* button, int nCheck)
	{
		SendMessageA(*(HWND__**)((byte*)button + 32), 241u, (uint)nCheck, 0);
	}

	/// <summary>
	/// Same allocate-construct-unwind pattern as CreateFormRightView, with a 684-byte block and aff
	/// as constructor.
	/// </summary>
	internal static unsafe CObject* CreateMainFrame()
	{
		CMainFrame* ptr = (CMainFrame*)@new(684u);
		bool flag = false;
		CMainFrame* result;
		try
		{
			if (ptr != null)
			{
				result = aff(ptr);
				flag = true;
			}
			else
			{
				result = null;
				flag = true;
			}
		}
		finally
		{
			if (!flag)
			{
				___CxxCallUnwindDelDtor((delegate*<void*, void>)(&wg), ptr);
			}
		}
		return (CObject*)result;
	}

	internal static unsafe CRuntimeClass* GetMainFrameClass()
	{
		return GetMainFrameRuntimeClass();
	}

	internal static unsafe AFX_MSGMAP* GetMainFrameMessageMap(CMainFrame* frame)
	{
		return afe();
	}

	/// <summary>
	/// Returns 0 and leaves cs untouched if frame creation fails. After a successful creation, any
	/// menu handle stored 8 bytes into cs is destroyed and cleared.
	/// </summary>
	internal static unsafe int OnCreateMainFrame(CMainFrame* frame, tagCREATESTRUCTA* cs)
	{
		if (CreateFrameWindow((CFrameWnd*)frame, cs) == 0)
		{
			return 0;
		}
		HMENU__* menu = *(HMENU__**)((byte*)cs + 8);
		if (menu != null)
		{
			DestroyMenu(menu);
			*(HMENU__**)((byte*)cs + 8) = null;
		}
		return 1;
	}

	/// <summary>
	/// Returns the layout runtime class, the same value GetLayoutClass returns.
	/// </summary>
	internal static unsafe CRuntimeClass* GetFrameClass()
	{
		return GetLayoutRuntimeClass();
	}

	/// <summary>
	/// Same allocate-construct-unwind pattern with a 152-byte block and afv as constructor.
	/// </summary>
	internal static unsafe CObject* CreateLayoutRect()
	{
		CLayoutRect* ptr = (CLayoutRect*)@new(152u);
		bool flag = false;
		CLayoutRect* result;
		try
		{
			if (ptr != null)
			{
				result = afv(ptr);
				flag = true;
			}
			else
			{
				result = null;
				flag = true;
			}
		}
		finally
		{
			if (!flag)
			{
				___CxxCallUnwindDelDtor((delegate*<void*, void>)(&wg), ptr);
			}
		}
		return (CObject*)result;
	}

	internal static unsafe CRuntimeClass* GetLayoutClass()
	{
		return GetLayoutRuntimeClass();
	}

	/// <summary>
	/// The new pointer is stored in the buffer's first field. A failed malloc raises the code
	/// ThrowOleError maps to a memory exception.
	/// </summary>
	internal static unsafe void AllocateCharBuffer(CharBuffer* buffer, uint nBytes)
	{
		char* ptr = (char*)malloc(nBytes);
		if (ptr == null)
		{
			ThrowOleError(-2147024882);
		}
		*(char**)buffer = ptr;
	}

	internal static unsafe void AllocateByteBuffer(ByteBuffer* buffer, uint nBytes)
	{
		sbyte* ptr = (sbyte*)malloc(nBytes);
		if (ptr == null)
		{
			ThrowOleError(-2147024882);
		}
		*(sbyte**)buffer = ptr;
	}

	internal static unsafe void FreeCharBuffer(CharBuffer* buffer)
	{
		free(*(void**)buffer);
	}

	/// <summary>
	/// Frees only when the stored pointer differs from the address 4 bytes into the buffer itself.
	/// A pointer to that inline area is left alone, while one from AllocateCharBuffer is freed.
	/// </summary>
	internal static unsafe void FreeCharBufferIfHeap(CharBuffer* buffer)
	{
		if (*(byte**)buffer != (byte*)buffer + 4)
		{
			FreeCharBuffer(buffer);
		}
	}

	internal static unsafe void FreeByteBuffer(ByteBuffer* buffer)
	{
		free(*(void**)buffer);
	}

	/// <summary>
	/// Same inline-versus-heap test as FreeCharBufferIfHeap, for byte buffers.
	/// </summary>
	internal static unsafe void FreeByteBufferIfHeap(ByteBuffer* buffer)
	{
		if (*(byte**)buffer != (byte*)buffer + 4)
		{
			FreeByteBuffer(buffer);
		}
	}

	internal static unsafe CRuntimeClass* GetSplitterFixClass()
	{
		return GetSplitterFixRuntimeClass();
	}

	internal static unsafe AFX_MSGMAP* GetSplitterFixMessageMap(CSplitterWndFix* splitter)
	{
		return agt();
	}

	/// <summary>
	/// The body is empty, so button events routed here have no effect.
	/// </summary>
	internal static unsafe void OnButtonDown(CSplitterWndFix* splitter, uint nFlags, CPoint point)
	{
	}

	internal static unsafe void OnButtonUp(CSplitterWndFix* splitter, uint nFlags, CPoint point)
	{
	}
}

internal class BitmapData
{
	/// <summary>
	/// Static array shared by the whole process; it stays null until assigned.
	/// </summary>
	public static byte[] Bytes;
}
