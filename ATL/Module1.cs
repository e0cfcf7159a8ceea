/*
 * Thin helpers over window, document, view, dialog, GDI and archive objects that read and write
 * their fields at fixed byte offsets and forward to Win32, GDI+ and framework routines. Three
 * pointer arrays (trackers, undo entries, layout rects) share one scheme: element pointer at
 * offset 4, count at offset 8, 4-byte slots. Each array has a remove helper that shifts its tail
 * with MoveMemory, and a serialize helper that writes or reads the count and then the raw slots in
 * bounded chunks. Wide strings come from ANSI text through AllocateStringBuffer, which picks
 * between a 128-character inline buffer and the heap. Failures become framework or OLE exceptions.
 */
using System;

static unsafe partial class Module1
{
    /// <summary>
    /// Error codes passed to ThrowOleError by AllocateStringBuffer when an argument is rejected or
    /// an allocation fails.
    /// </summary>
    private const int InvalidArgumentResult = -2147024809;
    private const int OutOfMemoryResult = -2147024882;
    private const uint InsufficientBufferError = 122u;
    private const uint Win32ResultBase = 0x80070000u;
    private const uint SetFontMessage = 0x30u;
    private const int ArchiveLoadFlag = 1;
    private const int ArchiveEndOfFile = 3;
    /// <summary>
    /// Largest element count per archive call, chosen so that chunk * 4 still fits in a uint.
    /// </summary>
    private const uint MaxChunkElements = 0x1FFFFFFFu;
    /// <summary>
    /// memmove_s result codes that MoveMemory treats specially: TruncatedErrno is ignored and
    /// OutOfMemoryErrno becomes a memory exception.
    /// </summary>
    private const int OutOfMemoryErrno = 12;
    private const int TruncatedErrno = 80;
    /// <summary>
    /// Character capacity of the inline buffer at offset 4 of a StringBuffer; longer strings go to
    /// the heap.
    /// </summary>
    private const int StringFixedBufferLength = 128;

    internal static AFX_MSGMAP* GetAppMessageMap(CGALLARIXApp* app)
    {
        return GetAppThisMessageMap();
    }

    internal static void OnInitAboutDialog(CAboutDlg* dialog)
    {
        DialogOnInitDialog((CDialog*)dialog);
    }

    internal static void DoAboutDataExchange(CAboutDlg* dialog, CDataExchange* pDX)
    {
    }

    internal static int CreateDialogByResourceId(CDialog* dialog, uint nIDTemplate, CWnd* pParentWnd)
    {
        // The ID is narrowed to 16 bits and passed as a pointer value, the integer-resource form
        // that template-loading APIs accept in place of a name.
        return CreateDialogFromTemplate(dialog, (sbyte*)(ushort)nIDTemplate, pParentWnd);
    }

    /// <summary>
    /// The int at offset 32 of the window object is the handle that EnableWindow receives; 1
    /// enables input and 0 disables it.
    /// </summary>
    internal static void EnableWindowInput(CWnd* window)
    {
        EnableWindow(*(int*)((nint)window + 32), 1);
    }

    internal static void DisableWindowInput(CWnd* window)
    {
        EnableWindow(*(int*)((nint)window + 32), 0);
    }

    internal static void DumpObjectState(CObject* target, CDumpContext* dc)
    {
    }

    internal static void ValidateObject(CObject* target)
    {
    }

    internal static void SerializeObject(CObject* target, CArchive* ar)
    {
    }

    internal static void DoWindowDataExchange(CWnd* window, CDataExchange* pDX)
    {
    }

    internal static void DeleteMemory(void* p)
    {
        delete(p);
    }

    internal static void* AllocateMemory(uint nSize)
    {
        return @new(nSize);
    }

    internal static CRuntimeClass* GetDocRuntimeClass()
    {
        return GetDocThisClass();
    }

    internal static int IsDocumentModified(CGALLARIXDoc* document)
    {
        // Collapses any nonzero result from DocumentIsModified to exactly 1.
        return DocumentIsModified((CDocument*)document) != 0 ? 1 : 0;
    }

    internal static void SerializeDocument(CGALLARIXDoc* document, CArchive* ar)
    {
    }

    /// <summary>
    /// Stores the flag at offset 72 of the document, the same field GetDocumentModifiedFlag reads.
    /// </summary>
    internal static void SetDocumentModified(CDocument* document, int bModified)
    {
        *(int*)((nint)document + 72) = bModified;
    }

    internal static int GetDocumentModifiedFlag(CDocument* document)
    {
        return *(int*)((nint)document + 72);
    }

    internal static void FreeGdiplusMemory(void* in_pVoid)
    {
        GdipFree(in_pVoid);
    }

    /// <summary>
    /// Does nothing when the handle at offset 4 is zero. Otherwise every field is reset before the
    /// saved handle is passed to DeleteObject, so the image already reads as empty when the object
    /// is deleted.
    /// </summary>
    internal static void DestroyImageState(ATL.CImage* image)
    {
        uint bitmap = *(uint*)((nint)image + 4);
        if (bitmap != 0u)
        {
            *(int*)((nint)image + 4) = 0;
            *(int*)((nint)image + 8) = 0;
            *(int*)((nint)image + 12) = 0;
            *(int*)((nint)image + 16) = 0;
            *(int*)((nint)image + 24) = 0;
            *(int*)((nint)image + 20) = 0;
            *(int*)((nint)image + 32) = -1;
            *(sbyte*)((nint)image + 29) = 0;
            *(sbyte*)((nint)image + 28) = 0;
            DeleteObject(bitmap);
        }
    }

    internal static CObject* CreateViewObject()
    {
        // Allocates a fixed 448 bytes for the view. If the constructor throws, constructed stays
        // false and the finally block frees the raw memory. A null allocation skips construction
        // and returns null.
        CGALLARIXView* memory = (CGALLARIXView*)@new(448u);
        bool constructed = false;
        CGALLARIXView* view;
        try
        {
            view = memory != null ? ConstructView(memory) : null;
            constructed = true;
        }
        finally
        {
            if (!constructed)
            {
                DeleteMemory(memory);
            }
        }
        return (CObject*)view;
    }

    internal static CRuntimeClass* GetViewRuntimeClass()
    {
        return GetViewThisClass();
    }

    internal static AFX_MSGMAP* GetViewMessageMap(CGALLARIXView* view)
    {
        return GetViewThisMessageMap();
    }

    internal static int OnViewCreate(CGALLARIXView* view, tagCREATESTRUCTA* cs)
    {
        return ViewPreCreateWindow((CView*)view, cs);
    }

    /// <summary>
    /// When the two colours differ, the background colour is returned unchanged. When they match,
    /// the three low bytes are summed, giving 0 to 765. Example: 0x000000 sums to 0, which is at
    /// most 384, so 0xFFFFFF is returned. 0xFFFFFF sums to 765, so 0x7F7F7F is returned.
    /// </summary>
    internal static uint PickContrastColor(CGALLARIXView* view, uint orgColor, uint backColor)
    {
        if (orgColor != backColor)
        {
            return backColor;
        }
        int brightness = (byte)(orgColor >> 8) + (byte)(orgColor >> 16) + (byte)orgColor;
        return brightness <= 384 ? 0xFFFFFFu : 0x7F7F7Fu;
    }

    internal static int OnPreparePrinting(CGALLARIXView* view, CPrintInfo* pInfo)
    {
        return ViewDoPreparePrinting((CView*)view, pInfo);
    }

    internal static void OnBeginPrinting(CGALLARIXView* view, CDC* pDC, CPrintInfo* pInfo)
    {
    }

    internal static void OnEndPrinting(CGALLARIXView* view, CDC* pDC, CPrintInfo* pInfo)
    {
    }

    internal static CRect* ComputeLayoutBounds(CGALLARIXView* view, CRect* bounds, CLayoutRect* layoutRect)
    {
        // The point count is at offset 116, and a pointer to interleaved x,y ints is at offset
        // 120. The first point seeds the extremes, so it is read even when the count is zero.
        int pointCount = *(int*)((nint)layoutRect + 116);
        int* points = (int*)(*(int*)((nint)layoutRect + 120));
        int minX = points[0];
        int maxX = points[0];
        int minY = points[1];
        int maxY = points[1];
        for (int index = 0; index < pointCount; index++)
        {
            int x = points[index * 2];
            if (x < minX)
            {
                minX = x;
            }
            if (x > maxX)
            {
                maxX = x;
            }
            int y = points[index * 2 + 1];
            if (y < minY)
            {
                minY = y;
            }
            if (y > maxY)
            {
                maxY = y;
            }
        }
        *(int*)bounds = minX;
        *(int*)((nint)bounds + 4) = maxY;
        *(int*)((nint)bounds + 8) = maxX;
        *(int*)((nint)bounds + 12) = minY;
        return bounds;
    }

    internal static void OnViewSize(CGALLARIXView* view, uint nType, int cx, int cy)
    {
        // Base scroll-view sizing runs first, then the scroll sizes and the layout are recomputed
        // for the new client size.
        ScrollViewOnSize((CScrollView*)view, nType, cx, cy);
        UpdateScrollSizes(view);
        UpdateLayout(view);
    }

    internal static int OnEraseViewBackground(CGALLARIXView* view, CDC* pDC)
    {
        // The byte at offset 288 gates erasing. While it is zero the method returns 1 without
        // erasing. When it is set, it is cleared and the default handler runs once.
        if (*(byte*)((nint)view + 288) == 0)
        {
            return 1;
        }
        *(sbyte*)((nint)view + 288) = 0;
        return DefaultWindowProc((CWnd*)view);
    }

    internal static void ReleaseStringBuffer(StringBuffer* buffer)
    {
        // Frees the text only when it points away from the inline buffer at offset 4, which means
        // it was heap-allocated by AllocateStringBuffer.
        char* text = *(char**)buffer;
        if ((nint)text != (nint)buffer + 4)
        {
            free(text);
        }
    }

    internal static void SetStringFromAnsi(StringBuffer* buffer, sbyte* psz, uint nCodePage)
    {
        char** text = (char**)buffer;
        char* fixedBuffer = (char*)((nint)buffer + 4);
        // A null source leaves the text pointer null and performs no conversion.
        if (psz == null)
        {
            *text = null;
            return;
        }
        // The length includes the terminator. The first attempt assumes one wide character per
        // source byte.
        int length = lstrlenA(psz) + 1;
        AllocateStringBuffer(text, length, fixedBuffer, StringFixedBufferLength);
        if (MultiByteToWideChar(nCodePage, 0u, psz, length, *text, length) != 0)
        {
            return;
        }
        // Only an insufficient-buffer failure is retried. The required length is queried with a
        // null output, the buffer is resized, and the conversion runs again. Any other failure, or
        // a failed retry, is raised through ThrowLastWin32Error.
        if (GetLastError() == InsufficientBufferError)
        {
            int required = MultiByteToWideChar(nCodePage, 0u, psz, length, null, 0);
            AllocateStringBuffer(text, required, fixedBuffer, StringFixedBufferLength);
            if (MultiByteToWideChar(nCodePage, 0u, psz, length, *text, required) != 0)
            {
                return;
            }
        }
        ThrowLastWin32Error();
    }

    internal static int GetTrackerCount(TrackerPtrArray* array)
    {
        return *(int*)((nint)array + 8);
    }

    internal static CRectTracker** GetTrackerAt(TrackerPtrArray* array, int nIndex)
    {
        // Returns the address of the slot, not the element, so callers can read or replace it.
        // Indexes outside 0 to count-1 throw.
        if (nIndex >= 0 && nIndex < *(int*)((nint)array + 8))
        {
            return (CRectTracker**)(nIndex * 4 + *(int*)((nint)array + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static void RemoveTrackers(TrackerPtrArray* array, int nIndex, int nCount)
    {
        // The sum can overflow for large arguments. The checks that upperBound is not below nIndex
        // or nCount reject a wrapped result. Example: index 2, count 3, size 10 gives upperBound
        // 5. Five slots (20 bytes) shift down to index 2, and the size becomes 7.
        int upperBound = nIndex + nCount;
        if (nIndex >= 0 && nCount >= 0)
        {
            int size = *(int*)((nint)array + 8);
            if (upperBound <= size && upperBound >= nIndex && upperBound >= nCount)
            {
                int moveCount = size - upperBound;
                if (moveCount != 0)
                {
                    uint byteCount = (uint)(moveCount * 4);
                    int data = *(int*)((nint)array + 4);
                    MoveMemory((void*)(nIndex * 4 + data), byteCount, (void*)(upperBound * 4 + data), byteCount);
                }
                *(int*)((nint)array + 8) = *(int*)((nint)array + 8) - nCount;
                return;
            }
        }
        AfxThrowInvalidArgException();
    }

    internal static void SerializeTrackers(TrackerPtrArray* array, CArchive* archive)
    {
        // Bit ArchiveLoadFlag of the int at archive offset 24 selects direction. When clear, the
        // count is written. When set, the count is read and the array resized to it (grow-by -1)
        // before the slots are filled.
        if ((*(int*)((nint)archive + 24) & ArchiveLoadFlag) == 0)
        {
            ArchiveWriteCount(archive, (uint)(*(int*)((nint)array + 8)));
        }
        else
        {
            uint count = ArchiveReadCount(archive);
            SetTrackerArraySize(array, (int)count, -1);
        }
        SerializeTrackerElements(archive, (CRectTracker**)(*(int*)((nint)array + 4)), *(int*)((nint)array + 8));
    }

    internal static int GetUndoCount(LayoutUndoPtrArray* array)
    {
        return *(int*)((nint)array + 8);
    }

    internal static void RemoveUndoEntries(LayoutUndoPtrArray* array, int nIndex, int nCount)
    {
        // Same bounds and shifting rules as RemoveTrackers, applied to the undo array.
        int upperBound = nIndex + nCount;
        if (nIndex >= 0 && nCount >= 0)
        {
            int size = *(int*)((nint)array + 8);
            if (upperBound <= size && upperBound >= nIndex && upperBound >= nCount)
            {
                int moveCount = size - upperBound;
                if (moveCount != 0)
                {
                    uint byteCount = (uint)(moveCount * 4);
                    int data = *(int*)((nint)array + 4);
                    MoveMemory((void*)(nIndex * 4 + data), byteCount, (void*)(upperBound * 4 + data), byteCount);
                }
                *(int*)((nint)array + 8) = *(int*)((nint)array + 8) - nCount;
                return;
            }
        }
        AfxThrowInvalidArgException();
    }

    internal static void SerializeUndoEntries(LayoutUndoPtrArray* array, CArchive* archive)
    {
        // Same store/load sequence as SerializeTrackers. On load the array is resized before
        // SerializeUndoElements reads into its slots.
        if ((*(int*)((nint)archive + 24) & ArchiveLoadFlag) == 0)
        {
            ArchiveWriteCount(archive, (uint)(*(int*)((nint)array + 8)));
        }
        else
        {
            uint count = ArchiveReadCount(archive);
            SetUndoArraySize(array, (int)count, -1);
        }
        SerializeUndoElements(archive, (CLayoutUndo**)(*(int*)((nint)array + 4)), *(int*)((nint)array + 8));
    }

    internal static CLayoutRect** GetLayoutRectAt(LayoutArray* array, int nIndex)
    {
        if (nIndex >= 0 && nIndex < *(int*)((nint)array + 8))
        {
            return (CLayoutRect**)(nIndex * 4 + *(int*)((nint)array + 4));
        }
        AfxThrowInvalidArgException();
        return null;
    }

    internal static void RemoveLayoutRects(LayoutArray* array, int nIndex, int nCount)
    {
        // Same bounds and shifting rules as RemoveTrackers. Removed slots are dropped from the
        // count without freeing the objects they point to.
        int upperBound = nIndex + nCount;
        if (nIndex >= 0 && nCount >= 0)
        {
            int size = *(int*)((nint)array + 8);
            if (upperBound <= size && upperBound >= nIndex && upperBound >= nCount)
            {
                int moveCount = size - upperBound;
                if (moveCount != 0)
                {
                    uint byteCount = (uint)(moveCount * 4);
                    int data = *(int*)((nint)array + 4);
                    MoveMemory((void*)(nIndex * 4 + data), byteCount, (void*)(upperBound * 4 + data), byteCount);
                }
                *(int*)((nint)array + 8) = *(int*)((nint)array + 8) - nCount;
                return;
            }
        }
        AfxThrowInvalidArgException();
    }

    internal static void SerializeLayoutRects(LayoutArray* array, CArchive* archive)
    {
        // Same store/load sequence as SerializeTrackers, applied to the layout rect array.
        if ((*(int*)((nint)archive + 24) & ArchiveLoadFlag) == 0)
        {
            ArchiveWriteCount(archive, (uint)(*(int*)((nint)array + 8)));
        }
        else
        {
            uint count = ArchiveReadCount(archive);
            SetLayoutArraySize(array, (int)count, -1);
        }
        SerializeLayoutRectElements(archive, (CLayoutRect**)(*(int*)((nint)array + 4)), *(int*)((nint)array + 8));
    }

    internal static void AllocateStringBuffer(char** ppBuff, int nLength, char* pszFixedBuffer, int nFixedBufferLength)
    {
        if (ppBuff == null)
        {
            ThrowOleError(InvalidArgumentResult);
        }
        if (nLength < 0)
        {
            ThrowOleError(InvalidArgumentResult);
        }
        if (pszFixedBuffer == null)
        {
            ThrowOleError(InvalidArgumentResult);
        }
        // There are four cases. A heap buffer is either resized with _recalloc or freed and
        // replaced by the inline buffer when the length fits. An inline buffer is either replaced
        // by a fresh calloc block or kept. Lengths count 2-byte characters. Example: 200 exceeds
        // 128, so 400 bytes are allocated.
        char* current = *ppBuff;
        if (current != pszFixedBuffer)
        {
            if (nLength > nFixedBufferLength)
            {
                // On failure _recalloc leaves the old block in place. *ppBuff is only overwritten
                // after a non-null result.
                char* resized = (char*)_recalloc(current, (uint)nLength, 2u);
                if (resized == null)
                {
                    ThrowOleError(OutOfMemoryResult);
                }
                *ppBuff = resized;
            }
            else
            {
                free(current);
                *ppBuff = pszFixedBuffer;
            }
        }
        else if (nLength > nFixedBufferLength)
        {
            *ppBuff = (char*)calloc((uint)nLength, 2u);
        }
        else
        {
            *ppBuff = pszFixedBuffer;
        }
        // Catches a failed calloc, which is the one branch that can store null.
        if (*ppBuff == null)
        {
            ThrowOleError(OutOfMemoryResult);
        }
    }

    internal static void SerializeTrackerElements(CArchive* ar, CRectTracker** pElements, int nCount)
    {
        // A null element pointer is allowed only for a zero count.
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        uint remaining = (uint)nCount;
        byte* cursor = (byte*)pElements;
        if ((*(int*)((nint)ar + 24) & ArchiveLoadFlag) == 0)
        {
            while (remaining > 0u)
            {
                // Each pass moves up to MaxChunkElements 4-byte slots, so the byte count never
                // wraps. The slot contents are written as raw bytes.
                uint chunk = remaining < MaxChunkElements ? remaining : MaxChunkElements;
                ArchiveWrite(ar, cursor, chunk * 4u);
                remaining -= chunk;
                cursor += chunk * 4u;
            }
        }
        else
        {
            while (remaining > 0u)
            {
                uint chunk = remaining < MaxChunkElements ? remaining : MaxChunkElements;
                uint byteCount = chunk * 4u;
                // A short read means the archive ended early and raises an archive exception with
                // ArchiveEndOfFile.
                if (ArchiveRead(ar, cursor, byteCount) != byteCount)
                {
                    AfxThrowArchiveException(ArchiveEndOfFile, null);
                    return;
                }
                remaining -= chunk;
                cursor += byteCount;
            }
        }
    }

    internal static void SerializeUndoElements(CArchive* ar, CLayoutUndo** pElements, int nCount)
    {
        // Same chunked raw transfer and end-of-file handling as SerializeTrackerElements.
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        uint remaining = (uint)nCount;
        byte* cursor = (byte*)pElements;
        if ((*(int*)((nint)ar + 24) & ArchiveLoadFlag) == 0)
        {
            while (remaining > 0u)
            {
                uint chunk = remaining < MaxChunkElements ? remaining : MaxChunkElements;
                ArchiveWrite(ar, cursor, chunk * 4u);
                remaining -= chunk;
                cursor += chunk * 4u;
            }
        }
        else
        {
            while (remaining > 0u)
            {
                uint chunk = remaining < MaxChunkElements ? remaining : MaxChunkElements;
                uint byteCount = chunk * 4u;
                if (ArchiveRead(ar, cursor, byteCount) != byteCount)
                {
                    AfxThrowArchiveException(ArchiveEndOfFile, null);
                    return;
                }
                remaining -= chunk;
                cursor += byteCount;
            }
        }
    }

    internal static void SerializeLayoutRectElements(CArchive* ar, CLayoutRect** pElements, int nCount)
    {
        // Same chunked raw transfer and end-of-file handling as SerializeTrackerElements.
        if (nCount != 0 && pElements == null)
        {
            AfxThrowInvalidArgException();
        }
        uint remaining = (uint)nCount;
        byte* cursor = (byte*)pElements;
        if ((*(int*)((nint)ar + 24) & ArchiveLoadFlag) == 0)
        {
            while (remaining > 0u)
            {
                uint chunk = remaining < MaxChunkElements ? remaining : MaxChunkElements;
                ArchiveWrite(ar, cursor, chunk * 4u);
                remaining -= chunk;
                cursor += chunk * 4u;
            }
        }
        else
        {
            while (remaining > 0u)
            {
                uint chunk = remaining < MaxChunkElements ? remaining : MaxChunkElements;
                uint byteCount = chunk * 4u;
                if (ArchiveRead(ar, cursor, byteCount) != byteCount)
                {
                    AfxThrowArchiveException(ArchiveEndOfFile, null);
                    return;
                }
                remaining -= chunk;
                cursor += byteCount;
            }
        }
    }

    internal static void MoveMemory(void* _S1, uint _S1max, void* _S2, uint _N)
    {
        // Arguments follow memmove_s order: destination, destination capacity, source, byte count.
        // The remove helpers pass the same value for capacity and count.
        int error = memmove_s(_S1, _S1max, _S2, _N);
        if (error == 0 || error == TruncatedErrno)
        {
            return;
        }
        if (error == OutOfMemoryErrno)
        {
            AfxThrowMemoryException();
        }
        AfxThrowInvalidArgException();
    }

    internal static void ThrowLastWin32Error()
    {
        uint error = GetLastError();
        // A value that is zero or negative as an int passes through unchanged. Otherwise the low
        // 16 bits are combined with Win32ResultBase. Example: 122 becomes 0x8007007A.
        uint result = (int)error <= 0 ? error : (error & 0xFFFFu) | Win32ResultBase;
        ThrowOleError((int)result);
    }

    internal static CDC* GetWindowDC(CWnd* window)
    {
        return DCFromHandle(GetDC(*(int*)((nint)window + 32)));
    }

    internal static void SetWindowFont(CWnd* window, CFont* pFont, int bRedraw)
    {
        // A null font sends a null handle, otherwise the handle at offset 4 of the font object.
        // The redraw flag travels as the message's second parameter.
        void* fontHandle = pFont == null ? null : (void*)(*(int*)((nint)pFont + 4));
        SendMessageA(*(int*)((nint)window + 32), SetFontMessage, fontHandle, bRedraw);
    }

    internal static void MoveWindowToRect(CWnd* window, tagRECT* lpRect, int bRepaint)
    {
        // Converts the rect's corners to position and size. Example: left 10, top 20, right 110,
        // bottom 70 gives width 100 and height 50.
        int top = *(int*)((nint)lpRect + 4);
        int left = *(int*)lpRect;
        MoveWindowToPosition(window, left, top, *(int*)((nint)lpRect + 8) - left, *(int*)((nint)lpRect + 12) - top, bRepaint);
    }

    internal static int IsRectNotEqual(CRect* target, tagRECT* rect)
    {
        // Inverts EqualRect, yielding 1 only when the rectangles differ.
        return EqualRect((tagRECT*)target, rect) == 0 ? 1 : 0;
    }

    internal static void NormalizeRect(CRect* rect)
    {
        // Swaps edges so that left is at most right and top is at most bottom. Example: left 50,
        // right 20 becomes left 20, right 50.
        int left = *(int*)rect;
        int right = *(int*)((nint)rect + 8);
        if (left > right)
        {
            *(int*)rect = right;
            *(int*)((nint)rect + 8) = left;
        }
        int top = *(int*)((nint)rect + 4);
        int bottom = *(int*)((nint)rect + 12);
        if (top > bottom)
        {
            *(int*)((nint)rect + 4) = bottom;
            *(int*)((nint)rect + 12) = top;
        }
    }

    internal static int IsRectEqual(CRect* target, tagRECT* rect)
    {
        return EqualRect((tagRECT*)target, rect);
    }

    internal static CWnd* SetMouseCapture(CWnd* window)
    {
        return WindowFromHandle(SetCapture(*(int*)((nint)window + 32)));
    }

    internal static int IsPointInRect(CRect* rect, tagPOINT point)
    {
        return PtInRect((tagRECT*)rect, point);
    }

    internal static HICON__* LoadCursorByName(CWinApp* app, sbyte* lpszCursorName)
    {
        // A null module handle makes LoadCursorA look up the name among the system-defined
        // cursors, so the app argument is not used.
        return LoadCursorA(null, lpszCursorName);
    }

    internal static void InvalidateWindow(CWnd* window, int bErase)
    {
        InvalidateRect(*(int*)((nint)window + 32), null, bErase);
    }

    internal static void ConvertRectToDevice(CDC* dc, tagRECT* lpRect)
    {
        // The rect is treated as two consecutive points, top-left and bottom-right, so both
        // corners are converted with the handle at offset 8 of the DC object.
        LPtoDP(*(int*)((nint)dc + 8), (tagPOINT*)lpRect, 2);
    }

    internal static void ConvertPointsToLogical(CDC* dc, tagPOINT* lpPoints, int nCount)
    {
        DPtoLP(*(int*)((nint)dc + 8), lpPoints, nCount);
    }

    internal static void InvalidateWindowRegion(CWnd* window, tagRECT* lpRect, int bErase)
    {
        InvalidateRect(*(int*)((nint)window + 32), lpRect, bErase);
    }

    internal static int CreateFontFromLogFont(CFont* font, tagLOGFONTA* lpLogFont)
    {
        // The font handle created from the LOGFONT is attached to the GDI object wrapper, and the
        // attach result is returned.
        return AttachBitmapHandle((CGdiObject*)font, (void*)CreateFontIndirectA(lpLogFont));
    }

    internal static int DrawEllipseInRect(CDC* dc, tagRECT* lpRect)
    {
        return Ellipse(*(int*)((nint)dc + 4), *(int*)lpRect, *(int*)((nint)lpRect + 4), *(int*)((nint)lpRect + 8), *(int*)((nint)lpRect + 12));
    }

    internal static CPoint* GetBottomRightPoint(CRect* rect)
    {
        // Bottom-right begins at byte 8 of the rect, so the returned point aliases the rect's
        // right and bottom fields.
        return (CPoint*)((nint)rect + 8);
    }

    internal static CSize* InitSize(CSize* size, int initCX, int initCY)
    {
        *(int*)size = initCX;
        *(int*)((nint)size + 4) = initCY;
        return size;
    }

    internal static CWinApp* AfxGetApp()
    {
        // The application pointer is the int stored at offset 4 of the current module state.
        return (CWinApp*)(*(int*)((nint)AfxGetModuleState() + 4));
    }

    internal static tagRECT* ToRectStruct(CRect* rect)
    {
        return (tagRECT*)rect;
    }
}
