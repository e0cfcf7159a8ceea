' Gathers image-related declarations and helpers shared by the rest of the program: Win32 and
' shell32 entry points, bitmap header layouts, and a table of Int16 status codes from the imaging
' library. DecodeError turns part of that table into Japanese messages for the user. Small helpers
' extract a file name, test whether a file exists, switch the mouse cursor, and open an existing
' workbook in a visible Excel instance. As a Module, every public member is reachable without
' qualification, and the G_ fields are process-wide state shared by any code that sets or reads
' them. Option Strict Off lets EXCEL既存ファイル call Excel members on plain Object variables through
' late binding. The change-notification declarations work as a set: FindFirstChangeNotification
' gives a handle, WaitForSingleObject waits on it with a timeout, and FindCloseChangeNotification
' releases it.
Option Strict Off
Option Explicit On

Imports ZendaNex
Module mod画像関連
	'****************************************************************************************************************
	'　機能　：画像関連処理
	'　名称　：mod画像関連.BAS
	'　備考　：
	'****************************************************************************************************************
	Public G_画像絶対パス As String
	Public G_選択画像FName As String '選択した画像ファイル名
	Public G_画像資料番号 As String '画像資料番号
	''' <summary>
	''' Public module fields keep their values for the life of the process, so the last writer wins.
	''' The strings start as Nothing and the Byte flags start as 0 until something assigns them.
	''' </summary>
	Public G_画像適用 As String
	Public G_画像撮影日 As String
	Public G_画像撮影作成F As Byte
	Public G_点情報入力F As Byte
	''' <summary>
	''' Returns the handle of the desktop window. It takes no arguments and can serve as an owner or
	''' parent handle for other Win32 calls.
	''' </summary>
	Declare Function GetDesktopWindow Lib "user32" Alias "GetDesktopWindow" () As Integer
	
	''' <summary>
	''' Mirrors the four-byte Win32 BLENDFUNCTION that is passed by value to alpha-blending calls.
	''' BlendOp selects the operation and BlendFlags must be 0. SourceConstantAlpha applies one
	''' opacity from 0 (transparent) to 255 (opaque) to the whole source, and AlphaFormat says
	''' whether the source also carries per-pixel alpha.
	''' </summary>
	Structure BLENDFUNCTION
		Dim BlendOp As Byte
		Dim BlendFlags As Byte
		''' <summary>
		''' With SourceConstantAlpha 128 and no per-pixel alpha, each result pixel is roughly half
		''' source and half destination, since 128/255 is about 0.5.
		''' </summary>
		Dim SourceConstantAlpha As Byte
		Dim AlphaFormat As Byte
	End Structure
	

	''' <summary>
	''' Fields follow the order of the header at the very start of a .bmp file. bfType holds the
	''' two-byte signature, bfSize the whole file length in bytes, the two reserved shorts are 0,
	''' and bfOffBits is the distance from the file start to the first pixel byte.
	''' </summary>
	Structure BITMAPFILEHEADER
		Dim bfType As Short
		Dim bfSize As Integer
		Dim bfReserved1 As Short
		Dim bfReserved2 As Short
		''' <summary>
		''' For a 24-bit image with no palette, the pixel data follows both headers directly, so
		''' bfOffBits is 14 + 40 = 54.
		''' </summary>
		Dim bfOffBits As Integer
	End Structure
	
	''' <summary>
	''' Describes the pixel data. biSize must hold this header's own length (40 for this field
	''' layout), so readers can tell it apart from larger header versions.
	''' </summary>
	Structure BITMAPINFOHEADER
		Dim biSize As Integer
		Dim biWidth As Integer
		''' <summary>
		''' A positive biHeight means rows are stored bottom-up and a negative one means top-down.
		''' biWidth is the number of pixels in each row.
		''' </summary>
		Dim biHeight As Integer
		Dim biPlanes As Short
		''' <summary>
		''' biPlanes must be 1 and biBitCount is bits per pixel (1, 4, 8, 16, 24 or 32). Every
		''' stored row is padded to a multiple of 4 bytes; for example, a 24-bit row 10 pixels wide
		''' needs 30 bytes and is padded to 32.
		''' </summary>
		Dim biBitCount As Short
		Dim biCompression As Integer
		''' <summary>
		''' biSizeImage may be 0 for uncompressed data. Otherwise it is the padded row length times
		''' the absolute height, so the 10-pixel, 24-bit example with 5 rows gives 32 × 5 = 160
		''' bytes.
		''' </summary>
		Dim biSizeImage As Integer
		Dim biXPelsPerMeter As Integer
		Dim biYPelsPerMeter As Integer
		''' <summary>
		''' A biClrUsed of 0 means the palette holds the maximum for the bit depth, such as 256
		''' entries at 8 bits. A biClrImportant of 0 means every colour counts as important.
		''' </summary>
		Dim biClrUsed As Integer
		Dim biClrImportant As Integer
	End Structure
	
	''' <summary>
	''' Pairs the two headers in the order they appear in a file, so one variable carries both the
	''' file-level and the pixel-level description.
	''' </summary>
	Structure tagBitmapFormat
		Dim bfh As BITMAPFILEHEADER
		Dim bih As BITMAPINFOHEADER
	End Structure
	'****************************************************************************************************************
	'　機能　：エラーデコード
	'　引数　：IN  nError As Integer  エラーコード
	'　戻値　：String                 デコード値
	'　備考　：エラーコード一覧
	'****************************************************************************************************************
	Public Function DecodeError(ByRef nError As Short) As String
		
		' DecodeError finds the message by matching nError against the Int16 constants declared
		' further down. Any code without a Case falls through the Select Case and returns the
		' empty string set below. That includes every constant from ERROR_PANWINDOW_NOT_CREATED
		' (20091) upward and unnamed values such as 20020.
		Dim strRtn As String
		
		' Callers can test for an empty result to learn that a code has no message. For example,
		' DecodeError(20091) returns an empty string while DecodeError(20010) returns the
		' file-not-found text.
		strRtn = ""
		
		' Cases are tested top to bottom and the first match wins. nError is ByRef but never
		' assigned, so the caller's variable is left unchanged, and a literal argument works as
		' well.
		Select Case nError
			
			Case ERROR_FAILURE
				strRtn = "一般的なｴﾗｰ"
			' ERROR_NO_MEMORY (20001) and ERROR_MEMORY_TOO_LOW (20003) produce the same
			' out-of-memory text, so the message alone cannot tell them apart.
			Case ERROR_NO_MEMORY
				strRtn = "ﾒﾓﾘが足りません"
			Case ERROR_NO_BITMAP
				strRtn = "ﾋﾞｯﾄﾏｯﾌﾟﾊﾝﾄﾞﾙが無効です"
			Case ERROR_MEMORY_TOO_LOW
				strRtn = "ﾒﾓﾘが足りません"
			Case ERROR_FILE_LSEEK
				strRtn = "SEEK位置が見つかりません"
			Case ERROR_FILE_WRITE
				strRtn = "ﾌｧｲﾙに書き込めません"
			Case ERROR_FILE_GONE
				strRtn = "ﾌｧｲﾙが存在しません。中断してください。"
			Case ERROR_FILE_READ
				strRtn = "ﾌｧｲﾙを読み込めません"
			Case ERROR_INV_FILENAME
				strRtn = "指定したﾌｧｲﾙ名が無効です"
			Case ERROR_FILE_FORMAT
				strRtn = "ﾌｧｲﾙ形式が無効です"
			Case ERROR_FILENOTFOUND
				strRtn = "ﾌｧｲﾙが見つかりません"
			Case ERROR_INV_RANGE
				strRtn = "幅/高さが無効です"
			Case ERROR_IMAGE_TYPE
				strRtn = "画像形式は認識されましたが、ｻﾌﾞﾀｲﾌﾟがｻﾎﾟｰﾄされていません"
			Case ERROR_INV_PARAMETER
				strRtn = "渡したﾊﾟﾗﾒｰﾀが無効です"
			Case ERROR_FILE_OPEN
				strRtn = "ﾌｧｲﾙを開くことができません"
			Case ERROR_UNKNOWN_COMP
				strRtn = "圧縮形式が不明です"
			Case ERROR_FEATURE_NOT_SUPPORTED
				strRtn = "指定したﾌｧｲﾙ形式を利用できません"
			Case ERROR_NOT_256_COLOR
				strRtn = "VGAｶｰﾄﾞは256色(8ﾋﾞｯﾄ) のみに対応しています"
			Case ERROR_PRINTER
				strRtn = "印刷ｴﾗｰ"
			Case ERROR_CRC_CHECK
				strRtn = "ﾃﾞｰﾀCRCﾁｪｯｸｴﾗｰ"
			Case ERROR_QFACTOR
				strRtn = "指定したQﾌｧｸﾀが無効です"
			Case ERROR_TARGAINSTALL
				strRtn = "TARGAがｲﾝｽﾄｰﾙされていません"
			Case ERROR_OUTPUTTYPE
				strRtn = "圧縮形式が無効です"
			Case ERROR_XORIGIN
				strRtn = "指定した起点のX座標が無効です"
			Case ERROR_YORIGIN
				strRtn = "指定した起点のY座標が無効です"
			Case ERROR_VIDEOTYPE
				strRtn = "ﾋﾞﾃﾞｵﾓｰﾄﾞが無効です"
			Case ERROR_BITPERPIXEL
				strRtn = "１ﾋﾟｸｾﾙあたりのﾋﾞｯﾄ数が無効です"
			Case ERROR_WINDOWSIZE
				strRtn = "ｳｨﾝﾄﾞｳｻｲｽﾞが無効です"
			' Code 20029 is reported as the Escape key having been pressed, so this text describes
			' a user cancel rather than a failure of the operation.
			Case ERROR_NORMAL_ABORT
				strRtn = "Escapeｷｰが押下されました"
			' These 33 codes cover 20030 through 20062 with no gaps. All of them collapse into one
			' internal-error message that refers the user to the library vendor, so the specific
			' code is lost unless the caller keeps nError itself.
			Case ERROR_NOT_INITIALIZED, ERROR_CU_BUSY, ERROR_INVALID_TABLE_TYPE, ERROR_UNEQUAL_TABLES, ERROR_INVALID_BUFFER, ERROR_MISSING_TILE_DATA, ERROR_INVALID_QVALUE, ERROR_INVALIDDATA, ERROR_INVALID_COMPRESSED_TYPE, ERROR_INVALID_COMPONENT_NUM, ERROR_INVALID_PIXEL_TYPE, ERROR_INVALID_PIXEL_SAMPLING, ERROR_INVALID_SOURCE_FILE, ERROR_INVALID_TARGET_FILE, ERROR_INVALID_IMAGE_DIMS, ERROR_INVALID_TILE_DIMS, ERROR_INVALID_PIX_BUFF_DIMS, ERROR_SEGMENT_OVERFLOW, ERROR_INVALID_SUBSAMPLING, ERROR_INVALID_Q_VIS_TABLE, ERROR_INVALID_DC_CODE_TABLE, ERROR_INVALID_AC_CODE_TABLE, ERROR_INSUFFICIENT_DATA, ERROR_MISSING_FUNC_POINTER, ERROR_TOO_MANY_DC_CODE_TABLES, ERROR_TOO_MANY_AC_CODE_TABLES, ERROR_INVALID_SUBIMAGE, ERROR_INVALID_ABORTION, ERROR_CU_NO_SUPPORT, ERROR_CU_FAILURE, ERROR_BAD_POINTER, ERROR_HEADER_DATA_FAILURE, ERROR_COMPRESSED_DATA_FAILURE
				strRtn = "内部ｴﾗｰ - LEAD社に問い合わせてください"
			Case ERROR_FIXEDPAL_DATA
				strRtn = "固定ﾊﾟﾚｯﾄﾃﾞｰﾀが見つかりません"
			Case ERROR_LOADFONT_DATA
				strRtn = "ﾌｫﾝﾄﾃﾞｰﾀを読み込めません"
			Case ERROR_NO_STAMP
				strRtn = "ｽﾀﾝﾌﾟが見つかりません"
			Case ERROR_G3CODE_INVALID
				strRtn = "Group3ｺｰﾄﾞは無効です"
			Case ERROR_G3CODE_EOF
				strRtn = "ﾌｧｲﾙ終端のGroup3ｺｰﾄﾞ"
			Case ERROR_G3CODE_EOL
				strRtn = "ｺｰﾄﾞ終端のGroup3"
			Case ERROR_PREMATURE_EOF
				strRtn = "ｽｷｬﾝ行でのEOFは完全ではありません"
			' Four codes, 20074 through 20077, share the incomplete end-of-line message, including
			' the ones whose names mention end of file and decoder state.
			Case ERROR_PREMATURE_EOL, ERROR_UNCOMP_EOF, ERROR_ACT_INCOMP, ERROR_BAD_DECODE_STATE
				strRtn = "行末ｺｰﾄﾞは完全ではありません"
			Case ERROR_VERSION_NUMBER
				strRtn = "ﾊﾞｰｼﾞｮﾝ番号が違います"
			' The TWAIN codes 20079 to 20090 each get their own text. Two of them, SEQERROR and
			' BADDEST, return English strings while the rest return Japanese.
			Case ERROR_TWAIN_NODSM
				strRtn = "TWAIN機器ﾏﾈｰｼﾞｬが見つかりません"
			Case ERROR_TWAIN_BUMMER
				strRtn = "TWAIN機器を使用できませんでした(理由不明)"
			Case ERROR_TWAIN_LOWMEMORY
				strRtn = "TWAIN機器には、操作を実行するのに十分なﾒﾓﾘが割り当てられていません"
			Case ERROR_TWAIN_NODS
				strRtn = "TWAIN機器に使用するﾃﾞｰﾀｿｰｽがありません。"
			Case ERROR_TWAIN_MAXCONNECTIONS
				strRtn = "TWAINのﾃﾞｰﾀｿｰｽは、複数のｱﾌﾟﾘｹｰｼｮﾝに接続されている可能性があります"
			Case ERROR_TWAIN_OPERATIONERROR
				strRtn = "TWAINのﾃﾞｰﾀｿｰｽまたはﾃﾞｰﾀｿｰｽﾏﾈｰｼﾞｬがｱﾌﾟﾘｹｰｼｮﾝｴﾗｰを報告しました"
			Case ERROR_TWAIN_BADCAP
				strRtn = "TWAINの容量が不明です"
			Case ERROR_TWAIN_BADPROTOCOL
				strRtn = "TWAINは、MSG DG DATの組み合わせを認識していません"
			Case ERROR_TWAIN_BADVALUE
				strRtn = "TWAINのﾃﾞｰﾀﾊﾟﾗﾒｰﾀは範囲外です"
			Case ERROR_TWAIN_SEQERROR
				strRtn = "Twain DG DAT MSG out of expected sequence"
			Case ERROR_TWAIN_BADDEST
				strRtn = "Twain unknown destination App/Src in DSM_Entry"
			Case ERROR_TWAIN_CANCEL
				strRtn = "TWAIN操作が中断されました"
		End Select
		
		DecodeError = strRtn
		
	End Function
	'*******************************************************************************
	'　名称：GetFileTitle
	'　機能：ファイル名だけ返す
	'　引数：path
	'　戻値：ファイル名
	'　機能説明：
	'　備考：
	'*******************************************************************************
	Public Function GetFileTitle(ByRef Path As String) As String
		
		' GetFileTitle walks backwards from the end of Path one character at a time, with i
		' counting how many trailing characters have been examined, and stops at the first
		' backslash it meets.
		Dim i As Integer
		
		i = 1
		Do While i <= Len(Path)
			' Left(Right(Path, i), 1) is the i-th character from the end. Only a backslash counts
			' as a separator, so a path written with forward slashes comes back whole.
			If Left(Right(Path, i), 1) = "\" Then
				Exit Do
			End If
			i = i + 1
		Loop
		' For "C:\a\b.jpg" (10 characters), the loop stops at i = 6 where the last backslash sits,
		' and Right(Path, 5) gives "b.jpg" with its extension kept. With no backslash the loop
		' ends at i = Len + 1 and the whole string is returned. An empty Path returns "", and so
		' does a path ending in a backslash, because i stops at 1.
		GetFileTitle = Right(Path, i - 1)
		
	End Function
	'*******************************************************************************
	'　機能　：マウスカーソルを砂時計
	'　引数　：なし
	'　戻値　：なし
	'　機能説明：
	'　備考：
	'*******************************************************************************
	Public Sub MOUSEWAIT()
		' Cursor.Current changes the cursor for the application at once. Windows Forms can reset
		' it when it processes messages again, so the wait cursor holds reliably only while the
		' calling code runs without yielding to the message loop.
		System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
	End Sub
	'*******************************************************************************
	'　機能　：マウスカーソルを標準
	'　引数　：なし
	'　戻値　：なし
	'　機能説明：
	'　備考：
	'*******************************************************************************
	Public Sub MOUSEDEFAULT()
		' Nothing restores the cursor automatically, so this has to run on every exit path after
		' MOUSEWAIT, error paths included. EXCEL既存ファイル resets the cursor the same way in its error
		' handler.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	'*******************************************************************************
	'　機能　：ファイル有無
	'　引数　：strPath  ファイル
	'　戻値　：true：有り / false:なし
	'　機能説明：
	'　備考：
	'*******************************************************************************
	Public Function ファイル有(ByRef strPath As String) As Boolean
		
		Dim rtnファイル有 As Boolean
		
		' The result starts as False, so any path that finds no match reports that the file is
		' absent.
		rtnファイル有 = False
		' Dir returns the name of the first entry matching strPath, or an empty string if none
		' matches. Because it accepts wildcards, a pattern such as "*.jpg" gives True when any
		' matching file exists. With no attribute argument, folders and hidden files are not
		' matched. This call also restarts the enumeration that a later argument-less Dir() would
		' continue.
		If Dir(strPath) <> CStr("") Then
			rtnファイル有 = True
		End If
		
		ファイル有 = rtnファイル有
		
	End Function
	'*******************************************************************************
	'　機能　：既存のEXCELファイルを開く
	'　引数　：ファイル名  ファイル
	'　戻値　：なし
	'　機能説明：
	'　備考：
	'*******************************************************************************
	Public Sub EXCEL既存ファイル(ByRef ファイル名 As String)
		
		' From here on, any error jumps to ErrHandler. That includes failures inside the
		' late-bound Excel calls, which surface as ordinary VB errors.
		On Error GoTo ErrHandler
		
		Dim objBook As Object
		Dim objExcel As Object
		
		' An empty name skips everything and returns without starting Excel or showing any
		' message.
		If ファイル名 <> "" Then
			' CreateObject starts a new Excel instance through COM by its ProgID. If Excel is not
			' available this fails and lands in ErrHandler with objExcel still Nothing.
			objExcel = CreateObject("Excel.Application")
			' Workbooks.Open raises an error for a missing or unreadable file, leaving objBook as
			' Nothing. The handler tests objBook to decide whether to quit the instance it
			' started.
			objBook = objExcel.Workbooks.Open(ファイル名)
			' A new automation instance starts hidden, so the application, the workbook's
			' application reference and its first window are each made visible in turn.
			objExcel.Visible = True
			objBook.Application.Visible = True
			objBook.Windows(1).Visible = True
			' This runs only after the window is visible. The caption passed is the Excel
			' application's title at that moment.
			mod共通関数.fncWinFront(objBook.Application.Caption)
			' Only the references are dropped and Quit is not called, so Excel keeps running with
			' the workbook open for the user after this Sub returns.
			objBook = Nothing
			objExcel = Nothing
		End If
		
		' Without this Exit Sub, the success path would fall into ErrHandler and report an error
		' that never happened.
		Exit Sub
		
ErrHandler:
		' The cursor is forced back to the default because the caller may have set the wait
		' cursor, and the error path skips the caller's normal reset.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		' Err is passed whole so the shared message routine can read its number and description.
		' The routine name string identifies where the failure happened.
		Call mod共通関数.Sub_ErrMsg("EXCEL既存ファイル", Err)
		' An Excel instance started here that never opened the workbook is closed again.
		If objBook Is Nothing AndAlso Not objExcel Is Nothing Then
			' On Error GoTo -1 clears the error currently being handled. Inside a handler, a new
			' On Error statement takes effect only after this.
			On Error GoTo -1
			' Resume Next keeps a failing Quit, for example when Excel has already exited, from
			' raising a second error out of the handler.
			On Error Resume Next
			' If the failure came after the workbook opened, such as while making windows visible,
			' objBook is set and this branch is skipped. Excel is then left running with the
			' workbook open.
			objExcel.Quit()
			objExcel = Nothing
		End If
		
	End Sub
	
	''' <summary>
	''' フォルダーパス取得 WindowsAPI
	''' </summary>
	''' <param name="hwndOwner">親ウィンドウハンドル! オプション。EnumerateではHwnd</param>
	''' <param name="lpszPath">取得パス</param>
	''' <param name="nFolder">特殊フォルダーのCSIDLを指定</param>
	''' <param name="fCreate">存在しない場合作成するか</param>
	''' <returns>0でエラー</returns>
	Declare Function SHGetSpecialFolderPath Lib "shell32.dll" Alias "SHGetSpecialFolderPathA" (ByVal hwndOwner As Integer, ByVal lpszPath As String, ByVal nFolder As Integer, ByVal fCreate As Integer) As Integer

	''' <summary>
	''' The imaging library's status codes all lie between 20000 and 21361, inside the Int16 range
	''' that ends at 32767, so they compare directly with DecodeError's Short parameter. Values
	''' missing from the numbering, such as 20020 or 20066 to 20069, have no name here.
	''' </summary>
	Public Const ERROR_FAILURE As Int16 = 20000
	Public Const ERROR_NO_MEMORY As Int16 = 20001
	Public Const ERROR_NO_BITMAP As Int16 = 20002
	Public Const ERROR_MEMORY_TOO_LOW As Int16 = 20003
	Public Const ERROR_FILE_LSEEK As Int16 = 20004
	Public Const ERROR_FILE_WRITE As Int16 = 20005
	Public Const ERROR_FILE_GONE As Int16 = 20006
	Public Const ERROR_FILE_READ As Int16 = 20007
	Public Const ERROR_INV_FILENAME As Int16 = 20008
	Public Const ERROR_FILE_FORMAT As Int16 = 20009
	Public Const ERROR_FILENOTFOUND As Int16 = 20010
	Public Const ERROR_INV_RANGE As Int16 = 20011
	Public Const ERROR_IMAGE_TYPE As Int16 = 20012
	Public Const ERROR_INV_PARAMETER As Int16 = 20013
	Public Const ERROR_FILE_OPEN As Int16 = 20014
	Public Const ERROR_UNKNOWN_COMP As Int16 = 20015
	Public Const ERROR_FEATURE_NOT_SUPPORTED As Int16 = 20016
	Public Const ERROR_NOT_256_COLOR As Int16 = 20017
	Public Const ERROR_PRINTER As Int16 = 20018
	Public Const ERROR_CRC_CHECK As Int16 = 20019
	Public Const ERROR_QFACTOR As Int16 = 20021
	Public Const ERROR_TARGAINSTALL As Int16 = 20022
	Public Const ERROR_OUTPUTTYPE As Int16 = 20023
	Public Const ERROR_XORIGIN As Int16 = 20024
	Public Const ERROR_YORIGIN As Int16 = 20025
	Public Const ERROR_VIDEOTYPE As Int16 = 20026
	Public Const ERROR_BITPERPIXEL As Int16 = 20027
	Public Const ERROR_WINDOWSIZE As Int16 = 20028
	Public Const ERROR_NORMAL_ABORT As Int16 = 20029
	Public Const ERROR_NOT_INITIALIZED As Int16 = 20030
	Public Const ERROR_CU_BUSY As Int16 = 20031
	Public Const ERROR_INVALID_TABLE_TYPE As Int16 = 20032
	Public Const ERROR_UNEQUAL_TABLES As Int16 = 20033
	Public Const ERROR_INVALID_BUFFER As Int16 = 20034
	Public Const ERROR_MISSING_TILE_DATA As Int16 = 20035
	Public Const ERROR_INVALID_QVALUE As Int16 = 20036
	Public Const ERROR_INVALIDDATA As Int16 = 20037
	Public Const ERROR_INVALID_COMPRESSED_TYPE As Int16 = 20038
	Public Const ERROR_INVALID_COMPONENT_NUM As Int16 = 20039
	Public Const ERROR_INVALID_PIXEL_TYPE As Int16 = 20040
	Public Const ERROR_INVALID_PIXEL_SAMPLING As Int16 = 20041
	Public Const ERROR_INVALID_SOURCE_FILE As Int16 = 20042
	Public Const ERROR_INVALID_TARGET_FILE As Int16 = 20043
	Public Const ERROR_INVALID_IMAGE_DIMS As Int16 = 20044
	Public Const ERROR_INVALID_TILE_DIMS As Int16 = 20045
	Public Const ERROR_INVALID_PIX_BUFF_DIMS As Int16 = 20046
	Public Const ERROR_SEGMENT_OVERFLOW As Int16 = 20047
	Public Const ERROR_INVALID_SUBSAMPLING As Int16 = 20048
	Public Const ERROR_INVALID_Q_VIS_TABLE As Int16 = 20049
	Public Const ERROR_INVALID_DC_CODE_TABLE As Int16 = 20050
	Public Const ERROR_INVALID_AC_CODE_TABLE As Int16 = 20051
	Public Const ERROR_INSUFFICIENT_DATA As Int16 = 20052
	Public Const ERROR_MISSING_FUNC_POINTER As Int16 = 20053
	Public Const ERROR_TOO_MANY_DC_CODE_TABLES As Int16 = 20054
	Public Const ERROR_TOO_MANY_AC_CODE_TABLES As Int16 = 20055
	Public Const ERROR_INVALID_SUBIMAGE As Int16 = 20056
	Public Const ERROR_INVALID_ABORTION As Int16 = 20057
	Public Const ERROR_CU_NO_SUPPORT As Int16 = 20058
	Public Const ERROR_CU_FAILURE As Int16 = 20059
	Public Const ERROR_BAD_POINTER As Int16 = 20060
	Public Const ERROR_HEADER_DATA_FAILURE As Int16 = 20061
	Public Const ERROR_COMPRESSED_DATA_FAILURE As Int16 = 20062
	Public Const ERROR_FIXEDPAL_DATA As Int16 = 20063
	Public Const ERROR_LOADFONT_DATA As Int16 = 20064
	Public Const ERROR_NO_STAMP As Int16 = 20065
	Public Const ERROR_G3CODE_INVALID As Int16 = 20070
	Public Const ERROR_G3CODE_EOF As Int16 = 20071
	Public Const ERROR_G3CODE_EOL As Int16 = 20072
	Public Const ERROR_PREMATURE_EOF As Int16 = 20073
	Public Const ERROR_PREMATURE_EOL As Int16 = 20074
	Public Const ERROR_UNCOMP_EOF As Int16 = 20075
	Public Const ERROR_ACT_INCOMP As Int16 = 20076
	Public Const ERROR_BAD_DECODE_STATE As Int16 = 20077
	Public Const ERROR_VERSION_NUMBER As Int16 = 20078
	Public Const ERROR_TWAIN_NODSM As Int16 = 20079
	Public Const ERROR_TWAIN_BUMMER As Int16 = 20080
	Public Const ERROR_TWAIN_LOWMEMORY As Int16 = 20081
	Public Const ERROR_TWAIN_NODS As Int16 = 20082
	Public Const ERROR_TWAIN_MAXCONNECTIONS As Int16 = 20083
	Public Const ERROR_TWAIN_OPERATIONERROR As Int16 = 20084
	Public Const ERROR_TWAIN_BADCAP As Int16 = 20085
	Public Const ERROR_TWAIN_BADPROTOCOL As Int16 = 20086
	Public Const ERROR_TWAIN_BADVALUE As Int16 = 20087
	Public Const ERROR_TWAIN_SEQERROR As Int16 = 20088
	Public Const ERROR_TWAIN_BADDEST As Int16 = 20089
	Public Const ERROR_TWAIN_CANCEL As Int16 = 20090
	''' <summary>
	''' From ERROR_PANWINDOW_NOT_CREATED (20091) onward, no constant has a branch in DecodeError.
	''' These names serve only for comparing codes directly, and showing a message for one of them
	''' takes a new Case branch there.
	''' </summary>
	Public Const ERROR_PANWINDOW_NOT_CREATED As Int16 = 20091
	Public Const ERROR_NOT_ENOUGH_IMAGES As Int16 = 20092
	Public Const ERROR_TWAIN_CAPUNSUPPORTED As Int16 = 20093
	Public Const ERROR_TWAIN_FILEXFER_UNSUPPORTED As Int16 = 20094
	Public Const ERROR_USER_ABORT As Int16 = 20100
	Public Const ERROR_FPX_INVALID_FORMAT_ERROR As Int16 = 20101
	Public Const ERROR_FPX_FILE_WRITE_ERROR As Int16 = 20102
	Public Const ERROR_FPX_FILE_READ_ERROR As Int16 = 20103
	Public Const ERROR_FPX_FILE_NOT_FOUND As Int16 = 20104
	Public Const ERROR_FPX_COLOR_CONVERSION_ERROR As Int16 = 20105
	Public Const ERROR_FPX_SEVER_INIT_ERROR As Int16 = 20106
	Public Const ERROR_FPX_LOW_MEMORY_ERROR As Int16 = 20107
	Public Const ERROR_FPX_IMAGE_TOO_BIG_ERROR As Int16 = 20108
	Public Const ERROR_FPX_INVALID_COMPRESSION_ERROR As Int16 = 20109
	Public Const ERROR_FPX_INVALID_RESOLUTION As Int16 = 20110
	Public Const ERROR_FPX_INVALID_FPX_HANDLE As Int16 = 20111
	Public Const ERROR_FPX_TOO_MANY_LINES As Int16 = 20112
	Public Const ERROR_FPX_BAD_COORDINATES As Int16 = 20113
	Public Const ERROR_FPX_FILE_SYSTEM_FULL As Int16 = 20114
	Public Const ERROR_FPX_MISSING_TABLE As Int16 = 20115
	Public Const ERROR_FPX_RETURN_PARAMETER_TOO_LARGE As Int16 = 20116
	Public Const ERROR_FPX_NOT_A_VIEW As Int16 = 20117
	Public Const ERROR_FPX_VIEW_IS_TRANFORMLESS As Int16 = 20118
	Public Const ERROR_FPX_ERROR As Int16 = 20119
	Public Const ERROR_FPX_UNIMPLEMENTED_FUNCTION As Int16 = 20120
	Public Const ERROR_FPX_INVALID_IMAGE_DESC As Int16 = 20121
	Public Const ERROR_FPX_INVALID_JPEG_TABLE As Int16 = 20122
	Public Const ERROR_FPX_ILLEGAL_JPEG_ID As Int16 = 20123
	Public Const ERROR_FPX_MEMORY_ALLOCATION_FAILED As Int16 = 20124
	Public Const ERROR_FPX_NO_MEMORY_MANAGEMENT As Int16 = 20125
	Public Const ERROR_FPX_OBJECT_CREATION_FAILED As Int16 = 20126
	Public Const ERROR_FPX_EXTENSION_FAILED As Int16 = 20127
	Public Const ERROR_FPX_FREE_NULL_PTR As Int16 = 20128
	Public Const ERROR_FPX_INVALID_TILE As Int16 = 20129
	Public Const ERROR_FPX_FILE_IN_USE As Int16 = 20130
	Public Const ERROR_FPX_FILE_CREATE_ERROR As Int16 = 20131
	Public Const ERROR_FPX_FILE_NOT_OPEN_ERROR As Int16 = 20132
	Public Const ERROR_FPX_USER_ABORT As Int16 = 20133
	Public Const ERROR_FPX_OLE_FILE_ERROR As Int16 = 20134
	Public Const ERROR_BAD_TAG As Int16 = 20140
	Public Const ERROR_INVALID_STAMP_SIZE As Int16 = 20141
	Public Const ERROR_BAD_STAMP As Int16 = 20142
	Public Const ERROR_DOCUMENT_NOT_ENABLED As Int16 = 20143
	Public Const ERROR_IMAGE_EMPTY As Int16 = 20144
	Public Const ERROR_NO_CHANGE As Int16 = 20145
	Public Const ERROR_LZW_LOCKED As Int16 = 20146
	Public Const ERROR_FPXEXTENSIONS_LOCKED As Int16 = 20147
	Public Const ERROR_ANN_LOCKED As Int16 = 20148
	Public Const ERROR_EXCEPTION As Int16 = 20149
	Public Const ERROR_DLG_FAILED As Int16 = 20150
	Public Const ERROR_DLG_ALREADYINITIATED As Int16 = 20151
	Public Const ERROR_DLG_NOTINITIATED As Int16 = 20152
	Public Const ERROR_DLG_COLORNOTINITIALIZED As Int16 = 20153
	Public Const ERROR_DLG_COLORDLL_UNABLETOLOAD As Int16 = 20154
	Public Const ERROR_DLG_RESDLL_UNABLETOLOAD As Int16 = 20155
	Public Const ERROR_ISIS_NOCURSCANNER As Int16 = 20160
	Public Const ERROR_ISIS_SCANDRIVER_NOT_LOADED As Int16 = 20161
	Public Const ERROR_ISIS_CANCEL As Int16 = 20162
	Public Const ERROR_ISIS_BAD_TAG_OR_VALUE As Int16 = 20163
	Public Const ERROR_ISIS_NOT_READY As Int16 = 20164
	Public Const ERROR_ISIS_NO_PAGE As Int16 = 20165
	Public Const ERROR_ISIS_JAM As Int16 = 20166
	Public Const ERROR_ISIS_SCANNER_ERROR As Int16 = 20167
	Public Const ERROR_ISIS_BUSY As Int16 = 20168
	Public Const ERROR_ISIS_FILE_ERROR As Int16 = 20169
	Public Const ERROR_ISIS_NETWORK_ERROR As Int16 = 20170
	Public Const ERROR_ISIS_NOT_INSTALLED As Int16 = 20171
	Public Const ERROR_ISIS_NO_PIXDFLT As Int16 = 20172
	Public Const ERROR_ISIS_PIXVERSION As Int16 = 20173
	Public Const ERROR_ISIS_PERM_NOACCESS As Int16 = 20174
	Public Const ERROR_RECORDING As Int16 = 20250
	Public Const ERROR_COMPRESSOR As Int16 = 20251
	Public Const ERROR_SOUND_DEVICE As Int16 = 20252
	Public Const ERROR_DEVICE_INUSE As Int16 = 20253
	Public Const ERROR_INV_TRACKTYPE As Int16 = 20254
	Public Const ERROR_NO_SOUNDCARD As Int16 = 20255
	Public Const ERROR_NOT_RECORDING As Int16 = 20256
	Public Const ERROR_INV_MODE As Int16 = 20257
	Public Const ERROR_NO_VIDEO_MODULE As Int16 = 20258
	Public Const ERROR_QUEUE_FULL As Int16 = 20259
	Public Const ERROR_CONFIGURE_RESTART As Int16 = 20260
	Public Const ERROR_INV_HANDLE As Int16 = 20261
	Public Const ERROR_HOST_RESOLVE As Int16 = 20270
	Public Const ERROR_CANT_INITIALIZE As Int16 = 20271
	Public Const ERROR_NO_CONNECTION As Int16 = 20272
	Public Const ERROR_HOST_NOT_FOUND As Int16 = 20273
	Public Const ERROR_NOT_SERVER As Int16 = 20274
	Public Const ERROR_NO_CONNECTIONS As Int16 = 20275
	Public Const ERROR_CONNECT_REFUSED As Int16 = 20276
	Public Const ERROR_IS_CONNECTED As Int16 = 20277
	Public Const ERROR_NET_UNREACH As Int16 = 20278
	Public Const ERROR_TIME_OUT As Int16 = 20279
	Public Const ERROR_NET_DOWN As Int16 = 20280
	Public Const ERROR_NO_BUFFERS As Int16 = 20281
	Public Const ERROR_NO_FILE_DESCR As Int16 = 20282
	Public Const ERROR_DATA_QUEUED As Int16 = 20283
	Public Const ERROR_UNKNOWN As Int16 = 20284
	Public Const ERROR_CONNECT_RESET As Int16 = 20285
	Public Const ERROR_TRANSFER_ABORTED As Int16 = 20286
	Public Const ERROR_DSHOW_FAILURE As Int16 = 20287
	Public Const ERROR_REGISTRY_READ As Int16 = 20288
	Public Const ERROR_WAVE_FORMAT As Int16 = 20289
	Public Const ERROR_BUFFER_TOO_SMALL As Int16 = 20290
	Public Const ERROR_WAVE_CONVERT As Int16 = 20291
	Public Const ERROR_MULTIMEDIA_NOT_ENABLED As Int16 = 20292
	Public Const ERROR_CAP_CONNECT As Int16 = 20293
	Public Const ERROR_CAP_DISCONNECT As Int16 = 20294
	Public Const ERROR_DISK_ISFULL As Int16 = 20295
	Public Const ERROR_CAP_OVERLAY As Int16 = 20296
	Public Const ERROR_CAP_PREVIEW As Int16 = 20297
	Public Const ERROR_CAP_COPY As Int16 = 20298
	Public Const ERROR_CAP_WINDOW As Int16 = 20299
	Public Const ERROR_CAP_ISCAPTURING As Int16 = 20300
	Public Const ERROR_NO_STREAMS As Int16 = 20301
	Public Const ERROR_CREATE_STREAM As Int16 = 20302
	Public Const ERROR_FRAME_DELETE As Int16 = 20303
	Public Const ERROR_DXF_FILTER_MISSING As Int16 = 20309
	Public Const ERROR_PAGE_NOT_FOUND As Int16 = 20310
	Public Const ERROR_DELETE_LAST_PAGE As Int16 = 20311
	Public Const ERROR_NO_HOTKEY As Int16 = 20312
	Public Const ERROR_CANNOT_CREATE_HOTKEY_WINDOW As Int16 = 20313
	Public Const ERROR_MEDICAL_NOT_ENABLED As Int16 = 20314
	Public Const ERROR_JBIG_NOT_ENABLED As Int16 = 20315
	Public Const ERROR_UNDO_STACK_EMPTY As Int16 = 20316
	Public Const ERROR_NO_TOOLBAR As Int16 = 20317
	Public Const ERROR_MEDICAL_NET_NOT_ENABLED As Int16 = 20318
	Public Const ERROR_JBIG_FILTER_MISSING As Int16 = 20319
	Public Const ERROR_CAPTURE_STILL_IN_PROCESS As Int16 = 20320
	Public Const ERROR_INVALID_DELAY As Int16 = 20321
	Public Const ERROR_INVALID_COUNT As Int16 = 20322
	Public Const ERROR_INVALID_INTERVAL As Int16 = 20323
	Public Const ERROR_HOTKEY_CONFLICTS_WITH_CANCELKEY As Int16 = 20324
	Public Const ERROR_CAPTURE_INVALID_AREA_TYPE As Int16 = 20325
	Public Const ERROR_CAPTURE_NO_OPTION_STRUCTURE As Int16 = 20326
	Public Const ERROR_CAPTURE_INVALID_FILL_PATTERN As Int16 = 20327
	Public Const ERROR_CAPTURE_INVALID_LINE_STYLE As Int16 = 20328
	Public Const ERROR_CAPTURE_INVALID_INFOWND_POS As Int16 = 20329
	Public Const ERROR_CAPTURE_INVALID_INFOWND_SIZE As Int16 = 20330
	Public Const ERROR_CAPTURE_ZERO_AREA_SIZE As Int16 = 20331
	Public Const ERROR_CAPTURE_FILE_ACCESS_FAILED As Int16 = 20332
	Public Const ERROR_CAPTURE_INVALID_32BIT_EXE_OR_DLL As Int16 = 20333
	Public Const ERROR_CAPTURE_INVALID_RESOURCE_TYPE As Int16 = 20334
	Public Const ERROR_CAPTURE_INVALID_RESOURCE_INDEX As Int16 = 20335
	Public Const ERROR_CAPTURE_NO_ACTIVE_WINDOW As Int16 = 20336
	Public Const ERROR_CAPTURE_CANNOT_CAPTURE_WINDOW As Int16 = 20337
	Public Const ERROR_CAPTURE_STRING_ID_NOT_DEFINED As Int16 = 20338
	Public Const ERROR_CAPTURE_DELAY_LESS_THAN_ZERO As Int16 = 20339
	Public Const ERROR_CAPTURE_NO_MENU As Int16 = 20340
	Public Const ERROR_BROWSE_FAILED As Int16 = 20350
	Public Const ERROR_NOTHING_TO_DO As Int16 = 20351
	Public Const ERROR_INTERNET_NOT_ENABLED As Int16 = 20352
	Public Const ERROR_LVKRN_MISSING As Int16 = 20353
	Public Const ERROR_CMW_LOCKED As Int16 = 20354
	Public Const ERROR_CMW_FILTER_MISSING As Int16 = 20355
	Public Const ERROR_CMP_FILTER_MISSING As Int16 = 20356
	Public Const ERROR_FAX_FILTER_MISSING As Int16 = 20357
	Public Const ERROR_INV_HORZSIZE As Int16 = 20360
	Public Const ERROR_INV_VERTSIZE As Int16 = 20361
	Public Const ERROR_ASPECTRATIO As Int16 = 20362
	Public Const ERROR_BITRATE As Int16 = 20363
	Public Const ERROR_VBV_BUFFER As Int16 = 20364
	Public Const ERROR_CHROMA_FORMAT As Int16 = 20365
	Public Const ERROR_VIDEO_FORMAT As Int16 = 20366
	Public Const ERROR_COLOR_PRIMARY As Int16 = 20367
	Public Const ERROR_TRANSFER_CHAR As Int16 = 20368
	Public Const ERROR_MATRIX_COEFF As Int16 = 20369
	Public Const ERROR_DISPLAY_HORZSIZE As Int16 = 20370
	Public Const ERROR_DISPLAY_VERTSIZE As Int16 = 20371
	Public Const ERROR_INTRA_DCPREC As Int16 = 20372
	Public Const ERROR_FCODE As Int16 = 20373
	Public Const ERROR_SRCH_WINDOW As Int16 = 20374
	Public Const ERROR_PROFILEID As Int16 = 20375
	Public Const ERROR_LEVELID As Int16 = 20376
	Public Const ERROR_PROFILEID_NS As Int16 = 20377
	Public Const ERROR_INV_COMBINATION As Int16 = 20378
	Public Const ERROR_BPIC_NOTALLOWED As Int16 = 20379
	Public Const ERROR_RPTFIRST_MUSTBEZERO As Int16 = 20380
	Public Const ERROR_FRAME_RATE As Int16 = 20381
	Public Const ERROR_VECTOR_NOT_ENABLED As Int16 = 20400
	Public Const ERROR_VECTOR_DXF_NOT_ENABLED As Int16 = 20401
	Public Const ERROR_VECTOR_DWG_NOT_ENABLED As Int16 = 20402
	Public Const ERROR_VECTOR_MISC_NOT_ENABLED As Int16 = 20403
	Public Const ERROR_TAG_MISSING As Int16 = 20404
	Public Const ERROR_VECTOR_DWF_NOT_ENABLED As Int16 = 20405
	Public Const ERROR_NO_UNDO_STACK As Int16 = 20406
	Public Const ERROR_UNDO_DISABLED As Int16 = 20407
	Public Const ERROR_PDF_NOT_ENABLED As Int16 = 20408
	Public Const ERROR_ENTENSIONS_MISSING As Int16 = 20409
	Public Const ERROR_BARCODE_DIGIT_CHECK As Int16 = 20410
	Public Const ERROR_BARCODE_INVALID_TYPE As Int16 = 20411
	Public Const ERROR_BARCODE_TEXTOUT As Int16 = 20412
	Public Const ERROR_BARCODE_WIDTH As Int16 = 20413
	Public Const ERROR_BARCODE_HEIGHT As Int16 = 20414
	Public Const ERROR_BARCODE_TOSMALL As Int16 = 20415
	Public Const ERROR_BARCODE_STRING As Int16 = 20416
	Public Const ERROR_BARCODE_NOTFOUND As Int16 = 20417
	Public Const ERROR_BARCODE_UNITS As Int16 = 20418
	Public Const ERROR_BARCODE_MULTIPLEMAXCOUNT As Int16 = 20419
	Public Const ERROR_BARCODE_GROUP As Int16 = 20420
	Public Const ERROR_BARCODE_NO_DATA As Int16 = 20421
	Public Const ERROR_BARCODE_NOTFOUND_DUPLICATED As Int16 = 20422
	Public Const ERROR_BARCODE_LAST_DUPLICATED As Int16 = 20423
	Public Const ERROR_BARCODE_STRING_LENGTH As Int16 = 20424
	Public Const ERROR_BARCODE_LOCATION As Int16 = 20425
	Public Const ERROR_BARCODE_1D_LOCKED As Int16 = 20426
	Public Const ERROR_BARCODE_2D_READ_LOCKED As Int16 = 20427
	Public Const ERROR_BARCODE_2D_WRITE_LOCKED As Int16 = 20428
	Public Const ERROR_BARCODE_PDF_READ_LOCKED As Int16 = 20429
	Public Const ERROR_BARCODE_PDF_WRITE_LOCKED As Int16 = 20430
	Public Const ERROR_BARCODE_FOUNDCORRUPT As Int16 = 20431
	Public Const ERROR_BARCODE_DATAMATRIX_READ_LOCKED As Int16 = 20432
	Public Const ERROR_BARCODE_DATAMATRIX_WRITE_LOCKED As Int16 = 20433
	''' <summary>
	''' ERROR_NET_FIRST and ERROR_NET_OUT_OF_HANDLES share the value 20435, so a returned code
	''' cannot tell them apart. A Select Case listing both would only ever reach the first.
	''' </summary>
	Public Const ERROR_NET_FIRST As Int16 = 20435
	Public Const ERROR_NET_OUT_OF_HANDLES As Int16 = 20435
	Public Const ERROR_NET_TIMEOUT As Int16 = 20436
	Public Const ERROR_NET_EXTENDED_ERROR As Int16 = 20437
	Public Const ERROR_NET_INTERNAL_ERROR As Int16 = 20438
	Public Const ERROR_NET_INVALID_URL As Int16 = 20439
	Public Const ERROR_NET_UNRECOGNIZED_SCHEME As Int16 = 20440
	Public Const ERROR_NET_NAME_NOT_RESOLVED As Int16 = 20441
	Public Const ERROR_NET_PROTOCOL_NOT_FOUND As Int16 = 20442
	Public Const ERROR_NET_INVALID_OPTION As Int16 = 20443
	Public Const ERROR_NET_BAD_OPTION_LENGTH As Int16 = 20444
	Public Const ERROR_NET_OPTION_NOT_SETTABLE As Int16 = 20445
	Public Const ERROR_NET_SHUTDOWN As Int16 = 20446
	Public Const ERROR_NET_INCORRECT_USER_NAME As Int16 = 20447
	Public Const ERROR_NET_INCORRECT_PASSWORD As Int16 = 20448
	Public Const ERROR_NET_LOGIN_FAILURE As Int16 = 20449
	Public Const ERROR_NET_INVALID_OPERATION As Int16 = 20450
	Public Const ERROR_NET_OPERATION_CANCELLED As Int16 = 20451
	Public Const ERROR_NET_INCORRECT_HANDLE_TYPE As Int16 = 20452
	Public Const ERROR_NET_INCORRECT_HANDLE_STATE As Int16 = 20453
	Public Const ERROR_NET_NOT_PROXY_REQUEST As Int16 = 20454
	Public Const ERROR_NET_REGISTRY_VALUE_NOT_FOUND As Int16 = 20455
	Public Const ERROR_NET_BAD_REGISTRY_PARAMETER As Int16 = 20456
	Public Const ERROR_NET_NO_DIRECT_ACCESS As Int16 = 20457
	Public Const ERROR_NET_NO_CONTEXT As Int16 = 20458
	Public Const ERROR_NET_NO_CALLBACK As Int16 = 20459
	Public Const ERROR_NET_REQUEST_PENDING As Int16 = 20460
	Public Const ERROR_NET_INCORRECT_FORMAT As Int16 = 20461
	Public Const ERROR_NET_ITEM_NOT_FOUND As Int16 = 20462
	Public Const ERROR_NET_CANNOT_CONNECT As Int16 = 20463
	Public Const ERROR_NET_CONNECTION_ABORTED As Int16 = 20464
	Public Const ERROR_NET_CONNECTION_RESET As Int16 = 20465
	Public Const ERROR_NET_FORCE_RETRY As Int16 = 20466
	Public Const ERROR_NET_INVALID_PROXY_REQUEST As Int16 = 20467
	Public Const ERROR_NET_NEED_UI As Int16 = 20468
	Public Const ERROR_NET_HANDLE_EXISTS As Int16 = 20469
	Public Const ERROR_NET_SEC_CERT_DATE_INVALID As Int16 = 20470
	Public Const ERROR_NET_SEC_CERT_CN_INVALID As Int16 = 20471
	Public Const ERROR_NET_HTTP_TO_HTTPS_ON_REDIR As Int16 = 20472
	Public Const ERROR_NET_HTTPS_TO_HTTP_ON_REDIR As Int16 = 20473
	Public Const ERROR_NET_MIXED_SECURITY As Int16 = 20474
	Public Const ERROR_NET_CHG_POST_IS_NON_SECURE As Int16 = 20475
	Public Const ERROR_NET_POST_IS_NON_SECURE As Int16 = 20476
	Public Const ERROR_NET_CLIENT_AUTH_CERT_NEEDED As Int16 = 20477
	Public Const ERROR_NET_INVALID_CA As Int16 = 20478
	Public Const ERROR_NET_CLIENT_AUTH_NOT_SETUP As Int16 = 20479
	Public Const ERROR_NET_ASYNC_THREAD_FAILED As Int16 = 20480
	Public Const ERROR_NET_REDIRECT_SCHEME_CHANGE As Int16 = 20481
	Public Const ERROR_NET_DIALOG_PENDING As Int16 = 20482
	Public Const ERROR_NET_RETRY_DIALOG As Int16 = 20483
	Public Const ERROR_NET_HTTPS_HTTP_SUBMIT_REDIR As Int16 = 20484
	Public Const ERROR_NET_INSERT_CDROM As Int16 = 20485
	Public Const ERROR_NET_HTTP_HEADER_NOT_FOUND As Int16 = 20486
	Public Const ERROR_NET_HTTP_DOWNLEVEL_SERVER As Int16 = 20487
	Public Const ERROR_NET_HTTP_INVALID_SERVER_RESPONSE As Int16 = 20488
	Public Const ERROR_NET_HTTP_INVALID_HEADER As Int16 = 20489
	Public Const ERROR_NET_HTTP_INVALID_QUERY_REQUEST As Int16 = 20490
	Public Const ERROR_NET_HTTP_HEADER_ALREADY_EXISTS As Int16 = 20491
	Public Const ERROR_NET_HTTP_REDIRECT_FAILED As Int16 = 20492
	Public Const ERROR_NET_HTTP_NOT_REDIRECTED As Int16 = 20493
	Public Const ERROR_NET_HTTP_COOKIE_NEEDS_CONFIRMATION As Int16 = 20494
	Public Const ERROR_NET_HTTP_COOKIE_DECLINED As Int16 = 20495
	Public Const ERROR_NET_HTTP_REDIRECT_NEEDS_CONFIRMATION As Int16 = 20496
	Public Const ERROR_NET_NO_OPEN_REQUEST As Int16 = 20497
	Public Const ERROR_VECTOR_IS_LOCKED As Int16 = 20500
	Public Const ERROR_VECTOR_IS_EMPTY As Int16 = 20501
	Public Const ERROR_VECTOR_LAYER_NOT_FOUND As Int16 = 20502
	Public Const ERROR_VECTOR_LAYER_IS_LOCKED As Int16 = 20503
	Public Const ERROR_VECTOR_LAYER_ALREADY_EXISTS As Int16 = 20504
	Public Const ERROR_VECTOR_OBJECT_NOT_FOUND As Int16 = 20505
	Public Const ERROR_VECTOR_INVALID_OBJECT_TYPE As Int16 = 20506
	Public Const ERROR_VECTOR_PEN_NOT_FOUND As Int16 = 20507
	Public Const ERROR_VECTOR_BRUSH_NOT_FOUND As Int16 = 20508
	Public Const ERROR_VECTOR_FONT_NOT_FOUND As Int16 = 20509
	Public Const ERROR_VECTOR_BITMAP_NOT_FOUND As Int16 = 20510
	Public Const ERROR_VECTOR_POINT_NOT_FOUND As Int16 = 20511
	Public Const ERROR_VECTOR_ENGINE_NOT_FOUND As Int16 = 20512
	Public Const ERROR_VECTOR_INVALID_ENGINE As Int16 = 20513
	Public Const ERROR_VECTOR_CLIPBOARD As Int16 = 20514
	Public Const ERROR_VECTOR_CLIPBOARD_IS_EMPTY As Int16 = 20515
	Public Const ERROR_VECTOR_CANT_ADD_TEXT As Int16 = 20516
	Public Const ERROR_VECTOR_CANT_READ_WMF As Int16 = 20517
	Public Const ERROR_VECTOR_GROUP_NOT_FOUND As Int16 = 20518
	Public Const ERROR_VECTOR_GROUP_ALREADY_EXISTS As Int16 = 20519
	Public Const ERROR_JP2_FAILURE As Int16 = 20530
	Public Const ERROR_JP2_SIGNATURE As Int16 = 20531
	Public Const ERROR_JP2_UNSUPPORTED As Int16 = 20532
	Public Const ERROR_J2K_FAILURE As Int16 = 20533
	Public Const ERROR_J2K_NO_SOC As Int16 = 20534
	Public Const ERROR_J2K_NO_SOT As Int16 = 20535
	Public Const ERROR_J2K_INFORMATION_SET As Int16 = 20536
	Public Const ERROR_J2K_LOW_TARGET_SIZE As Int16 = 20537
	Public Const ERROR_J2K_DECOMPOSITION_LEVEL As Int16 = 20538
	Public Const ERROR_J2K_MARKER_VALUE As Int16 = 20539
	Public Const ERROR_J2K_UNSUPPORTED As Int16 = 20540
	Public Const ERROR_J2K_FILTER_MISSING As Int16 = 20541
	Public Const ERROR_J2K_LOCKED As Int16 = 20542
	''' <summary>
	''' ERROR_TWAIN_NO_LIBRARY and ERROR_TWAIN_NOT_AVAILABLE are both 20560, two names for one
	''' value. They are separate from the TWAIN codes 20079 to 20094 above.
	''' </summary>
	Public Const ERROR_TWAIN_NO_LIBRARY As Int16 = 20560
	Public Const ERROR_TWAIN_NOT_AVAILABLE As Int16 = 20560
	Public Const ERROR_TWAIN_INVALID_DLL As Int16 = 20561
	Public Const ERROR_TWAIN_NOT_INITIALIZED As Int16 = 20562
	Public Const ERROR_TWAIN_CANCELED As Int16 = 20563
	Public Const ERROR_TWAIN_CHECK_STATUS As Int16 = 20564
	Public Const ERROR_TWAIN_END_OF_LIST As Int16 = 20565
	Public Const ERROR_TWAIN_CAP_NOT_SUPPORTED As Int16 = 20566
	Public Const ERROR_TWAIN_SOURCE_NOT_OPEN As Int16 = 20567
	Public Const ERROR_TWAIN_BAD_VALUE As Int16 = 20568
	Public Const ERROR_TWAIN_INVALID_STATE As Int16 = 20569
	Public Const ERROR_TWAIN_CAPS_NEG_NOT_ENDED As Int16 = 20570
	Public Const ERROR_TWAIN_OPEN_FILE As Int16 = 20571
	Public Const ERROR_TWAIN_INV_HANDLE As Int16 = 20572
	Public Const ERROR_TWAIN_WRITE_TO_FILE As Int16 = 20573
	Public Const ERROR_TWAIN_INV_VERSION_NUM As Int16 = 20574
	Public Const ERROR_TWAIN_READ_FROM_FILE As Int16 = 20575
	Public Const ERROR_TWAIN_NOT_VALID_FILE As Int16 = 20576
	Public Const ERROR_TWAIN_INV_ACCESS_RIGHT As Int16 = 20577
	Public Const ERROR_TWAIN_CUSTOMBASE As Int16 = 20578
	Public Const ERROR_TWAIN_DENIED As Int16 = 20579
	Public Const ERROR_TWAIN_FILEEXISTS As Int16 = 20580
	Public Const ERROR_TWAIN_FILENOTFOUND As Int16 = 20581
	Public Const ERROR_TWAIN_NOTEMPTY As Int16 = 20582
	Public Const ERROR_TWAIN_PAPERJAM As Int16 = 20583
	Public Const ERROR_TWAIN_PAPERDOUBLEFEED As Int16 = 20584
	Public Const ERROR_TWAIN_FILEWRITEERROR As Int16 = 20585
	Public Const ERROR_TWAIN_CHECKDEVICEONLINE As Int16 = 20586
	Public Const ERROR_TWAIN_STOP_SCAN As Int16 = 20587
	Public Const ERROR_PAINT_INTERNAL As Int16 = 20600
	Public Const ERROR_PAINT_INV_DATA As Int16 = 20601
	Public Const ERROR_PAINT_NO_RESOURCES As Int16 = 20602
	Public Const ERROR_PAINT_NOT_ENABLED As Int16 = 20603
	Public Const ERROR_CONTAINER_INV_HANDLE As Int16 = 20630
	Public Const ERROR_CONTAINER_INV_OPERATION As Int16 = 20631
	Public Const ERROR_CONTAINER_NO_RESOURCES As Int16 = 20632
	Public Const ERROR_TOOLBAR_NO_RESOURCES As Int16 = 20660
	Public Const ERROR_TOOLBAR_INV_STATE As Int16 = 20661
	Public Const ERROR_TOOLBAR_INV_HANDLE As Int16 = 20662
	Public Const ERROR_AUTOMATION_INV_HANDLE As Int16 = 20690
	Public Const ERROR_AUTOMATION_INV_STATE As Int16 = 20691
	Public Const ERROR_INV_SEG_HANDLE As Int16 = 20700
	Public Const ERROR_INV_SEG_DATA As Int16 = 20701
	Public Const ERROR_INV_LAYER_DATA As Int16 = 20702
	Public Const ERROR_MRC_NOT_ALLOCATED As Int16 = 20703
	Public Const ERROR_INV_MIN_SEGMENT As Int16 = 20704
	Public Const ERROR_SEGMENTATION_FAILURE As Int16 = 20705
	Public Const ERROR_MRC_INV_PAGE As Int16 = 20706
	Public Const ERROR_PDF_FILE_ENCRYPTED As Int16 = 20721
	Public Const ERROR_PDF_INVALID_PASSWORD As Int16 = 20722
	Public Const ERROR_PDF_FAX_NOT_ENABLED As Int16 = 20723
	Public Const ERROR_PDF_JPEG_NOT_ENABLED As Int16 = 20724
	Public Const ERROR_PDF_INV_DOC_STRUCTURING_COMMENTS As Int16 = 20725
	Public Const ERROR_PDF_FONTS_DIRECTORY_NOT_FOUND As Int16 = 20726
	Public Const ERROR_PDF_CANNOT_EDIT_FILE As Int16 = 20727
	Public Const ERROR_PDF_BAD_CONTENT As Int16 = 20728
	Public Const ERROR_PDF_BAD_INITIALIZATION_FILES As Int16 = 20729
	Public Const ERROR_ISAPI_CONFIG_NOT_FOUND As Int16 = 20740
	Public Const ERROR_ISAPI_DSN_NOT_FOUND As Int16 = 20741
	Public Const ERROR_ISAPI_SQL_EXEC As Int16 = 20742
	Public Const ERROR_ISAPI_RECORD_NOT_FOUND As Int16 = 20743
	Public Const ERROR_ISAPI_DATABASE_SETTING As Int16 = 20744
	Public Const ERROR_ISAPI_DATABASE_SAVE_BITMAP As Int16 = 20745
	Public Const ERROR_ISAPI_DATABASE_RECORD_DUPLICATE As Int16 = 20746
	Public Const ERROR_ISAPI_SESSION_FULL As Int16 = 20747
	Public Const ERROR_ISAPI_CACHE_SYSTEM_NOT_ENABLED As Int16 = 20748
	Public Const ERROR_ISAPI_CACHE_MAX_SIZE As Int16 = 20749
	Public Const ERROR_ISAPI_CACHE_SETTING As Int16 = 20750
	Public Const ERROR_SVG_FILE_SIZE_READ As Int16 = 20770
	Public Const ERROR_SVG_ROOT_NOT_SVG As Int16 = 20771
	Public Const ERROR_SVG_NOFOUND_ROOT_ELEMENT As Int16 = 20772
	Public Const ERROR_SVG_INV_ELEMENT As Int16 = 20773
	Public Const ERROR_SVG_DUPLICATED_ATTRIBUTE As Int16 = 20774
	Public Const ERROR_SVG_INV_ATTRIBUTE As Int16 = 20775
	Public Const ERROR_SVG_INV_ATTRIBUTE_VALUE As Int16 = 20776
	Public Const ERROR_SVG_BAD_CSS_PROPERTY As Int16 = 20777
	Public Const ERROR_SVG_MISSING_REQUIRED_ATTRIBUTE As Int16 = 20778
	Public Const ERROR_SVG_DUPLICATED_ID As Int16 = 20779
	Public Const ERROR_SVG_INV_COORDINATES_NUMBER As Int16 = 20780
	Public Const ERROR_SVG_INV_STRING_COMMA As Int16 = 20781
	Public Const ERROR_INVALID_FORMAT As Int16 = 20785
	Public Const ERROR_UNSUPPORTED_METHOD As Int16 = 20786
	Public Const ERROR_OPENING_PROFILE As Int16 = 20787
	Public Const ERROR_INVALID_COLOR_PROFILE As Int16 = 20788
	Public Const ERROR_INVALID_STRUCT_SIZE As Int16 = 20789
	Public Const ERROR_U_V_NOT_MULTIPLES As Int16 = 20791
	Public Const ERROR_NO_NONPLANAR_VERTICAL_SUBSAMPLING_SUPPORTED As Int16 = 20792
	Public Const ERROR_PLANAR_ALIGNMENT_NOT_SUPPORTED As Int16 = 20793
	Public Const ERROR_UNSUPPORTED_CONVERSION As Int16 = 20794
	Public Const ERROR_TRUNCATE_HEIGHT As Int16 = 20795
	Public Const ERROR_TRUNCATE_WIDTH As Int16 = 20796
	Public Const ERROR_TRUNCATE_WIDTH_AND_HEIGHT As Int16 = 20797
	Public Const ERROR_LAYER_MISSING As Int16 = 20800
	Public Const ERROR_BAD_MARKER As Int16 = 20801
	Public Const ERROR_AUDIO_MISSING As Int16 = 20802
	Public Const ERROR_DICOM_NOT_ENABLED As Int16 = 20803
	Public Const ERROR_EXTGRAY_NOT_ENABLED As Int16 = 20804
	Public Const ERROR_FILE_READONLY As Int16 = 20805
	Public Const ERROR_BAD_RESYNC_MARKER As Int16 = 20806
	Public Const ERROR_LTCLR_MISSING As Int16 = 20807
	Public Const ERROR_MARKER_SIZE_TOO_BIG As Int16 = 20808
	Public Const ERROR_MARKER_MISSING As Int16 = 20809
	Public Const ERROR_EXTENSIONS_MISSING As Int16 = 20810
	Public Const ERROR_MARKER_INDEX As Int16 = 20811
	Public Const ERROR_NO_PROFILE As Int16 = 20812
	Public Const ERROR_DECODING_PROFILE As Int16 = 20813
	Public Const ERROR_NULL_PTR As Int16 = 20814
	Public Const ERROR_NO_OVERLAY As Int16 = 20815
	Public Const ERROR_OVERLAY_INDEX As Int16 = 20816
	Public Const ERROR_LTCLR_DLL_NOTLOADED As Int16 = 20900
	Public Const ERROR_LTDLGRES_DLL_NOTLOADED As Int16 = 20901
	Public Const ERROR_LTDLG_COLOR_NOTINITIALIZE As Int16 = 20902
	Public Const ERROR_IMAGE_SIZE As Int16 = 20910
	Public Const ERROR_NO_MESSAGE As Int16 = 20911
	Public Const ERROR_INV_PASSWORD As Int16 = 20912
	Public Const ERROR_TIFF_COMMAND_NOT_ALLOWED As Int16 = 20913
	Public Const ERROR_BAD_TIFF_TAG_VALUE As Int16 = 20914
	Public Const ERROR_NOT_MULTIPAGE_TIFF_FILE As Int16 = 20915
	Public Const ERROR_DELETE_TIFF_FILE_NOT_ALLOWED As Int16 = 20916
	Public Const ERROR_COMPACT_ABORTED As Int16 = 20917
	Public Const ERROR_INV_COLORSPACE As Int16 = 20918
	Public Const ERROR_LTPRO_NOT_ENABLED As Int16 = 20930
	Public Const ERROR_EPRINT_LOCKED As Int16 = 21000
	Public Const ERROR_OPT_INVALID_DOC2_PTR As Int16 = 21050
	Public Const ERROR_OPT_INVALID_ELEMENTS_PTR As Int16 = 21051
	Public Const ERROR_OPT_INVALID_ELEMENT_PTR As Int16 = 21052
	Public Const ERROR_OPT_INVALID_ELEMENT_DISP As Int16 = 21053
	Public Const ERROR_OPT_INVALID_INPUT_PTR As Int16 = 21054
	Public Const ERROR_OPT_INVALID_IMG_PTR As Int16 = 21055
	Public Const ERROR_OPT_INVALID_LINK_PTR As Int16 = 21056
	Public Const ERROR_OPT_INVALID_SCRIPT_PTR As Int16 = 21057
	Public Const ERROR_OPT_INVALID_TABLE_PTR As Int16 = 21058
	Public Const ERROR_OPT_CANCELED As Int16 = 21100
	Public Const ERROR_OPT_SKIPEVENT As Int16 = 21101
	Public Const ERROR_OPT_SKIPIMAGE As Int16 = 21102
	Public Const ERROR_OPT_PATH_MISSING_DRIVE As Int16 = 21103
	Public Const ERROR_OPT_INVALID_OUTPUT_PATH As Int16 = 21104
	Public Const ERROR_OPT_FILE_CANNOT_FIND As Int16 = 21105
	Public Const ERROR_OPT_INVALID_INPUT_DIR_NAME As Int16 = 21106
	Public Const ERROR_OPT_INVALID_OUTPUT_DIR_NAME As Int16 = 21107
	Public Const ERROR_DOC_DLL_NOT_LOADED As Int16 = 21200
	Public Const ERROR_DOC_INV_PAGE_INDEX As Int16 = 21201
	Public Const ERROR_DOC_INV_FILLMETHOD As Int16 = 21202
	Public Const ERROR_DOC_INV_RECOG_MODULE As Int16 = 21203
	Public Const ERROR_DOC_INV_CHAR_FILTER As Int16 = 21204
	Public Const ERROR_DOC_INV_ZONE_TYPE As Int16 = 21205
	Public Const ERROR_DOC_INV_LANGID As Int16 = 21206
	Public Const ERROR_DOC_INV_SPELL_LANGUAGE As Int16 = 21207
	Public Const ERROR_DOC_INV_SECTION_ENUMERATION As Int16 = 21208
	Public Const ERROR_DOC_INV_PAGE_COUNT As Int16 = 21209
	Public Const ERROR_DOC_ILLEGAL_CODE As Int16 = 21210
	Public Const ERROR_DOC_INV_PARAMETER As Int16 = 21211
	Public Const ERROR_DOC_END_LIST_CODE_PAGES As Int16 = 21212
	Public Const ERROR_DOC_LOAD_CODE_PAGE_FILE As Int16 = 21213
	Public Const ERROR_DOC_INV_BUFFER_SIZE As Int16 = 21214
	Public Const ERROR_DOC_INV_CHARACTER_CONVERSION As Int16 = 21215
	Public Const ERROR_DOC_INV_CHARACTER_LANGUAGE As Int16 = 21216
	Public Const ERROR_DOC_INITIALIZE_CODE_PAGE As Int16 = 21217
	Public Const ERROR_DOC_INITIALIZE_ENGINE As Int16 = 21218
	Public Const ERROR_DOC_TERMINATE_ENGINE As Int16 = 21219
	Public Const ERROR_DOC_INITIALIZE_WARNING As Int16 = 21220
	Public Const ERROR_DOC_PROCESS_USER_ABORT As Int16 = 21221
	Public Const ERROR_DOC_FINISH_PROCESS As Int16 = 21222
	Public Const ERROR_DOC_MODULE_MISSING As Int16 = 21223
	Public Const ERROR_DOC_MODULE_LOAD As Int16 = 21224
	Public Const ERROR_DOC_MODULE_MISSING_ENTRY As Int16 = 21225
	Public Const ERROR_DOC_MODULE_INVALID As Int16 = 21226
	Public Const ERROR_DOC_MODULE_INITIALIZE As Int16 = 21227
	Public Const ERROR_DOC_FEATURE_NOT_SUPPORTED As Int16 = 21228
	Public Const ERROR_DOC_GENERAL As Int16 = 21229
	Public Const ERROR_DOC_GPF As Int16 = 21230
	Public Const ERROR_DOC_NOT_SUPPORT_OS As Int16 = 21231
	Public Const ERROR_DOC_INV_SETTING_FILE As Int16 = 21232
	Public Const ERROR_DOC_INV_SETTING As Int16 = 21233
	Public Const ERROR_DOC_ENGINE_BUSY As Int16 = 21234
	Public Const ERROR_DOC_RECOGNITION_TIME_OUT As Int16 = 21235
	Public Const ERROR_DOC_INV_IMAGE_MODULE_SETTING As Int16 = 21236
	Public Const ERROR_DOC_NO_MEMORY As Int16 = 21237
	Public Const ERROR_DOC_INV_IMAGE_DIMENSIONS As Int16 = 21238
	Public Const ERROR_DOC_INV_IMAGE_RESOLUTION As Int16 = 21239
	Public Const ERROR_DOC_CANNOT_COMPRESS_IMAGE As Int16 = 21240
	Public Const ERROR_DOC_BAD_BITMAP As Int16 = 21241
	Public Const ERROR_DOC_NOT_SUPPORT_BPP As Int16 = 21242
	Public Const ERROR_DOC_INV_IMAGE_MODULE As Int16 = 21243
	Public Const ERROR_DOC_INV_IMAGE_HANDLE As Int16 = 21244
	Public Const ERROR_DOC_BUFFER_OVERFLOW As Int16 = 21245
	Public Const ERROR_DOC_ACCESS_DENIED As Int16 = 21246
	Public Const ERROR_DOC_NO_MORE_LINES As Int16 = 21247
	Public Const ERROR_DOC_BAD_IMAGE_SIZE As Int16 = 21248
	Public Const ERROR_DOC_BAD_ENGINE_MANAGER_MODULE As Int16 = 21249
	Public Const ERROR_DOC_NO_RECOGNIZED_TEXT_AVAILABLE As Int16 = 21250
	Public Const ERROR_DOC_NO_SELECTED_RECOGNITION_MODULE As Int16 = 21251
	Public Const ERROR_DOC_NO_ZONE As Int16 = 21252
	Public Const ERROR_DOC_INV_ZONE_INDEX As Int16 = 21253
	Public Const ERROR_DOC_INV_ZONE_COORDINATES As Int16 = 21254
	Public Const ERROR_DOC_MOR_INITIALIZE_MODULE As Int16 = 21255
	Public Const ERROR_DOC_MOR_BASE_FILE_NOT_FOUND As Int16 = 21256
	Public Const ERROR_DOC_MOR_BASE_FILE_CORRUPTED As Int16 = 21257
	Public Const ERROR_DOC_MOR_BASE_FILE_VERSION As Int16 = 21258
	Public Const ERROR_DOC_MOR_IMAGE_SIZE As Int16 = 21259
	Public Const ERROR_DOC_MOR_FILE_CORRUPTED As Int16 = 21260
	Public Const ERROR_DOC_MOR_BAD_RECOG_MODULE As Int16 = 21261
	Public Const ERROR_DOC_MOR_GPF_MODULE As Int16 = 21262
	Public Const ERROR_DOC_DOT_RECOGNITION As Int16 = 21263
	Public Const ERROR_DOC_OMR_CHECKMARK_RECOGNITION As Int16 = 21264
	Public Const ERROR_DOC_HNR_BASE_FILE__CORRUPTED As Int16 = 21265
	Public Const ERROR_DOC_HNR_PARAM_OUT_RANGE As Int16 = 21266
	Public Const ERROR_DOC_PER_MODULE As Int16 = 21267
	Public Const ERROR_DOC_PER_BASE_FILE_NOT_FOUND As Int16 = 21268
	Public Const ERROR_DOC_PER_CHAR_SET_EMPTY As Int16 = 21269
	Public Const ERROR_DOC_PER_CHAR_SET_NOT_SUPPORTED As Int16 = 21270
	Public Const ERROR_DOC_PER_MODULE_NOT_FOUND As Int16 = 21271
	Public Const ERROR_DOC_SPELL_NO_MEMORY As Int16 = 21272
	Public Const ERROR_DOC_SPELL_UNINITIALIZED As Int16 = 21273
	Public Const ERROR_DOC_SPELL_FILE_OPEN As Int16 = 21274
	Public Const ERROR_DOC_SPELL_FILE_READ As Int16 = 21275
	Public Const ERROR_DOC_SPELL_USER_DICTIONARY_WRITE As Int16 = 21276
	Public Const ERROR_DOC_SPELL_INV_FILE_FORMAT As Int16 = 21277
	Public Const ERROR_DOC_SPELL_INITIALIZE_MODULE As Int16 = 21278
	Public Const ERROR_DOC_SPELL_USER_DICTIONARY_CLOSE As Int16 = 21279
	Public Const ERROR_DOC_SPELL_ILLEGAL_LANGUAGE_SETTING As Int16 = 21280
	Public Const ERROR_DOC_SPELL_NO_MORE_ITEMS As Int16 = 21281
	Public Const ERROR_DOC_SPELL_CHECK_ERROR As Int16 = 21282
	Public Const ERROR_DOC_SPELL_ITEM_ALREADY_EXIST As Int16 = 21283
	Public Const ERROR_DOC_SPELL_ITEM_NOT_EXIST As Int16 = 21284
	Public Const ERROR_DOC_SPELL_ITEM_NOT_INSERTED As Int16 = 21285
	Public Const ERROR_DOC_SPELL_SECTION_NOT_EXIST As Int16 = 21286
	Public Const ERROR_DOC_SPELL_BAD_SYNTEX As Int16 = 21287
	Public Const ERROR_DOC_OUTPUT_NOT_INITIALIZED As Int16 = 21288
	Public Const ERROR_DOC_OUTPUT_CONVERT_NOT_EXIST As Int16 = 21289
	Public Const ERROR_DOC_OUTPUT_CONVERT_DLL_NOT_EXIST As Int16 = 21290
	Public Const ERROR_DOC_OUTPUT_BAD_PARAMETER As Int16 = 21291
	Public Const ERROR_DOC_OUTPUT_FILE_CORRUPTED As Int16 = 21292
	Public Const ERROR_DOC_OUTPUT_FILE_NOT_FOUND As Int16 = 21293
	Public Const ERROR_DOC_OUTPUT_CREATE_FILE As Int16 = 21294
	Public Const ERROR_DOC_OUTPUT_SEEK_FILE As Int16 = 21295
	Public Const ERROR_DOC_OUTPUT_READ_FILE As Int16 = 21296
	Public Const ERROR_DOC_OUTPUT_WRITE_FILE As Int16 = 21297
	Public Const ERROR_DOC_OUTPUT_CLOSE_FILE As Int16 = 21298
	Public Const ERROR_DOC_OUTPUT_LOAD_DLL As Int16 = 21299
	Public Const ERROR_DOC_OUTPUT_END_OF_FILE As Int16 = 21300
	Public Const ERROR_DOC_OUTPUT_NO_MEMORY As Int16 = 21301
	Public Const ERROR_DOC_OUTPUT_IMAGE_NOT_AVAILABLE As Int16 = 21302
	Public Const ERROR_DOC_OUTPUT_NOT_REGISTER_INFO_ITEM As Int16 = 21303
	Public Const ERROR_DOC_TXT_FILE_OPEN As Int16 = 21304
	Public Const ERROR_DOC_TXT_FILE_READ As Int16 = 21305
	Public Const ERROR_DOC_TXT_FILE_NOT_FOUND As Int16 = 21306
	Public Const ERROR_DOC_TXT_FILE_WRITE As Int16 = 21307
	Public Const ERROR_DOC_TXT_INV_COMMAND_SEQUENCE As Int16 = 21308
	Public Const ERROR_DOC_TXT_CREATE_FILE As Int16 = 21309
	Public Const ERROR_DOC_TXT_NO_MEMORY As Int16 = 21310
	Public Const ERROR_DOC_TXT_INV_DOCUMENT As Int16 = 21311
	Public Const ERROR_DOC_TXT_FILE_TOO_LARGE As Int16 = 21312
	Public Const ERROR_DOC_TXT_WARNING_OUTPUT_FILE As Int16 = 21313
	Public Const ERROR_DOC_TXT_OPERATION_CANCELLED As Int16 = 21314
	Public Const ERROR_DOC_TXT_ILLEGAL_OPTION As Int16 = 21315
	Public Const ERROR_DOC_TXT_ENCRYPTED_SOURCE As Int16 = 21316
	Public Const ERROR_DOC_TXT_SEEK_ERROR As Int16 = 21317
	Public Const ERROR_DOC_BRAILLE_BAD_INITIALIZATION As Int16 = 21318
	Public Const ERROR_DOC_MATRIX_BAD_INITIALIZATION As Int16 = 21319
	Public Const ERROR_DOC_MTX_BAD_INITIALIZATION As Int16 = 21320
	Public Const ERROR_DOC_NON_IMPLEMENTED_FEATURE As Int16 = 21321
	Public Const ERROR_DOC_NOT_FOUND_ZONE As Int16 = 21322
	Public Const ERROR_DOC_NO_SELECTED_ZONE As Int16 = 21323
	Public Const ERROR_DOC_EXPORT_PAGE As Int16 = 21324
	Public Const ERROR_DOC_LOCK_PAGE As Int16 = 21325
	Public Const ERROR_DOC_ACTIVE_PAGE As Int16 = 21326
	Public Const ERROR_DOC_LOCKED As Int16 = 21327
	Public Const ERROR_DOC_OUTPUT_PDF_LOCKED As Int16 = 21328
	''' <summary>
	''' At 21361, ERROR_ABC_LOCKED is the largest code declared, still far below the Int16 limit of
	''' 32767.
	''' </summary>
	Public Const ERROR_ABC_LOCKED As Int16 = 21361
	
	
	
	''' <summary>
	''' Returns a handle that becomes signalled when something under lpPathName changes in a way
	''' chosen by dwNotifyFilter. A non-zero bWatchSubtree also covers subfolders. On failure it
	''' returns INVALID_HANDLE_VALUE (-1), which has to be checked before waiting on the result.
	''' </summary>
	Public Declare Function FindFirstChangeNotification Lib "kernel32"  Alias "FindFirstChangeNotificationA"(ByVal lpPathName As String, ByVal bWatchSubtree As Integer, ByVal dwNotifyFilter As Integer) As Integer
	''' <summary>
	''' Each handle from FindFirstChangeNotification is released with this call. It returns non-zero
	''' on success.
	''' </summary>
	Public Declare Function FindCloseChangeNotification Lib "kernel32" (ByVal hChangeHandle As Integer) As Integer
	''' <summary>
	''' Blocks the calling thread until hHandle is signalled or dwMilliseconds pass. It returns 0
	''' when the handle is signalled and STATUS_TIMEOUT (&amp;H102) when time runs out. Called on
	''' the UI thread, it freezes the form for the whole wait.
	''' </summary>
	Public Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
	
	''' <summary>
	''' The filter flags are single bits combined with Or. For example, FILE_NAME Or SIZE is &amp;H1
	''' Or &amp;H8 = &amp;H9, which reports creations, deletions and renames as well as size
	''' changes.
	''' </summary>
	Public Const FILE_NOTIFY_CHANGE_FILE_NAME As Integer = &H1
	Public Const FILE_NOTIFY_CHANGE_DIR_NAME As Integer = &H2
	Public Const FILE_NOTIFY_CHANGE_ATTRIBUTES As Integer = &H4
	Public Const FILE_NOTIFY_CHANGE_SIZE As Integer = &H8
	Public Const FILE_NOTIFY_CHANGE_SECURITY As Integer = &H100
	''' <summary>
	''' &amp;H80 is the abandoned-mutex result of WaitForSingleObject and &amp;H102 is its timeout
	''' result. Both are compared against the value the wait returns.
	''' </summary>
	Public Const STATUS_ABANDONED_WAIT_0 As Integer = &H80
	Public Const STATUS_TIMEOUT As Integer = &H102
	''' <summary>
	''' INFINITE here is &amp;HFFFF, which as an Integer is 65535, so a wait given it ends after
	''' about 65.5 seconds. INFINITE_0 is &amp;HFFFFFFFF, which as an Integer is -1, the value the
	''' wait treats as no time limit.
	''' </summary>
	Public Const INFINITE As Integer = &HFFFF
	Public Const INFINITE_0 As Integer = &HFFFFFFFF
	
	''' <summary>
	''' -1 is the value FindFirstChangeNotification returns on failure. It is declared as Short and
	''' widens to the Integer -1 when compared with a returned handle.
	''' </summary>
	Private Const INVALID_HANDLE_VALUE As Short = - 1
	Private G_FileWatchCancel As Boolean
	''' <summary>
	''' SYNCHRONIZE is the access right that allows a handle to be waited on with
	''' WaitForSingleObject.
	''' </summary>
	Public Const SYNCHRONIZE As Integer = &H100000
End Module
