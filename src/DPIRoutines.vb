' Works out the screen density from the primary screen's size and uses it to scale the UI: it
' nudges picture boxes up or down by a density-scaled step and loads a dice image set at matching
' pixel size. It also flashes a control's background colour and wraps coredll window and list view
' calls that add native style flags. GetDPI must run before ClickImg or LoadDiceImages, because
' both read the shared DPI field. Until then DPI is 0, so ClickImg moves nothing and
' LoadDiceImages adds no images.
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Text
Module DPIRoutines
    ''' <summary>
    ''' Density shared by the routines below. It starts at 0, and GetDPI only ever assigns 96, 128
    ''' or 192.
    ''' </summary>
    Public DPI As Integer

    Public Sub GetDPI()
        Dim width As Int32
        Dim height As Int32
        width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        height = Screen.PrimaryScreen.Bounds.Height

        ' Widths 320 and 480 also check the height. For example, 480x320 gives 128 while 480x640
        ' gives 192. Any width not listed leaves DPI at its previous value.
        Select Case width
            Case 240
                DPI = 96
            Case 320
                If height = 240 Then
                    DPI = 96
                Else
                    DPI = 128
                End If
            Case 400
                DPI = 96
            Case 480
                If height = 320 Then
                    DPI = 128
                Else
                    DPI = 192
                End If
            Case 640
                DPI = 192
            Case 800
                DPI = 192
        End Select

    End Sub

    Public Sub ClickImg(ByVal Image As PictureBox, ByVal Direction As String)
        Dim Change As Integer
        ' DPI / 96 is a Double and is rounded when stored in the Integer. So 96 gives 1, 192 gives
        ' 2, and 128 gives 1.33, which rounds to 1.
        Change = Math.Abs(DPI / 96)
        ' Any Direction other than these two strings leaves the image where it is.
        Select Case Direction
            Case "Down"
                Image.Top = Image.Top + Change
            Case "Up"
                Image.Top = Image.Top - Change
        End Select

    End Sub
    Public Sub TextBoxBlink(ByVal TargetBox As Control, ByVal NewColor As Color)
        Dim OriginalColor As Color
        OriginalColor = TargetBox.BackColor
        TargetBox.BackColor = NewColor
        ' Repainting the parent makes the new colour visible before Sleep blocks the calling
        ' thread for 300 ms. The original colour is restored after the pause.
        TargetBox.Parent.Refresh()
        Threading.Thread.Sleep(300)
        TargetBox.BackColor = OriginalColor
    End Sub

    Public Sub LoadDiceImages(ByVal Targetlist As ImageList)
        Dim NewSize As Size
        NewSize.Height = 0
        NewSize.Width = 0

        ' Only 96 and 192 have image sets. At 128 or 0 the list is left untouched.
        Select Case DPI
            Case 96
                NewSize.Width = 32
                NewSize.Height = 32
                ' ImageSize is set before any image is added, so each added image is stored at
                ' this size.
                Targetlist.ImageSize = NewSize
                With Targetlist.Images
                    ' Images are added in a fixed order, so positions 0 to 8 hold d2, d3, d4, d6,
                    ' d8, d10, d12, d20 and d100.
                    .Add(My.Resources.d2_dpi_96)
                    .Add(My.Resources.d3_dpi_96)
                    .Add(My.Resources.d4_dpi_96)
                    .Add(My.Resources.d6_dpi_96)
                    .Add(My.Resources.d8_dpi_96)
                    .Add(My.Resources.d10_dpi_96)
                    .Add(My.Resources.d12_dpi_96)
                    .Add(My.Resources.d20_dpi_96)
                    .Add(My.Resources.d100_dpi_96)
                End With
            Case 192
                NewSize.Width = 64
                NewSize.Height = 64
                Targetlist.ImageSize = NewSize
                With Targetlist.Images
                    .Add(My.Resources.d2_dpi_192)
                    .Add(My.Resources.d3_dpi_192)
                    .Add(My.Resources.d4_dpi_192)
                    .Add(My.Resources.d6_dpi_192)
                    .Add(My.Resources.d8_dpi_192)
                    .Add(My.Resources.d10_dpi_192)
                    .Add(My.Resources.d12_dpi_192)
                    .Add(My.Resources.d20_dpi_192)
                    .Add(My.Resources.d100_dpi_192)
                End With
        End Select


    End Sub

    ''' <summary>
    ''' P/Invoke declarations for window functions in coredll.dll, the Windows CE core library.
    ''' VisualStyleHelper uses GetWindow, GetWindowLong and SetWindowLong.
    ''' </summary>
    Public Class WindowHelper
        <DllImport("coredll.dll", EntryPoint:="GetWindow")> _
        Public Shared Function GetWindow(ByVal hWnd As IntPtr, ByVal uCmd As UInt32) As IntPtr
        End Function

        <DllImport("coredll.dll", EntryPoint:="GetWindowText", SetLastError:=True)> _
        Public Shared Function GetWindowText(ByVal hWnd As IntPtr, <Out()> ByVal lpString As StringBuilder, ByVal nMaxCount As Int32) As Int32
        End Function

        <DllImport("coredll.dll", EntryPoint:="GetWindowTextLength", CharSet:=CharSet.Auto, SetLastError:=True)> _
        Public Shared Function GetWindowTextLength(ByVal hWnd As IntPtr) As Int32
        End Function

        Private Const GW_HWNDFIRST As UInt32 = 0
        Private Const GW_HWNDLAST As UInt32 = 1
        Private Const GW_HWNDNEXT As UInt32 = 2
        Private Const GW_HWNDPREV As UInt32 = 3
        Private Const GW_OWNER As UInt32 = 4
        Private Const GW_CHILD As UInt32 = 5

        <DllImport("coredll.dll", EntryPoint:="GetParent")> _
        Public Shared Function GetParent(ByVal hWnd As IntPtr) As IntPtr
        End Function

        <DllImport("coredll.dll", EntryPoint:="GetWindowLong")> _
        Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal cmd As Int32) As Int32
        End Function

        <DllImport("coredll.dll", EntryPoint:="GetActiveWindow")> _
        Public Shared Function GetActiveWindow() As IntPtr
        End Function

        <DllImport("coredll.dll", EntryPoint:="SetWindowLong")> _
        Public Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Int32, ByVal newWndProc As IntPtr) As Int32
        End Function

    End Class

    Public Class VisualStyleHelper
        ''' <summary>
        ''' Win32 values. The LVM_ messages are offsets from the list view message base &amp;H1000.
        ''' </summary>
        Public Const GWL_STYLE As Int32 = -16
        Public Const GW_CHILD As Int32 = 5
        Public Const LVS_EX_THEME As Int32 = &H2000000
        Public Const LVM_SETEXTENDEDLISTVIEWSTYLE As Int32 = &H1000 + 54
        Public Const LVM_GETEXTENDEDLISTVIEWSTYLE As Int32 = &H1000 + 55
        Public Const LVS_EX_GRIDLINES As Int32 = &H1
        Public Const LVS_EX_DOUBLEBUFFER As Int32 = &H10000
        Public Const LVBKIF_SOURCE_HBITMAP As Int32 = &H1
        Public Const LVM_SETBKIMAGE As Int32 = &H1000 + 138

        ''' <summary>
        ''' Mirrors the native list view background image structure, so the field order and types
        ''' must stay as they are for marshalling.
        ''' </summary>
        Public Structure LVBKIMAGE
            Public ulFlags As Int32
            Public hbm As IntPtr
            Public pszImage As IntPtr
            Public cchImageMax As Int32
            Public xOffsetPercent As Int32
            Public yOffsetPercent As Int32
        End Structure

        ''' <summary>
        ''' The Int32 lParam overload carries style bit masks for the extended style messages.
        ''' </summary>
        Private Declare Function SendMessage Lib "coredll" Alias "SendMessage" ( _
            ByVal hWnd As IntPtr, ByVal Msg As UInt32, ByVal wParam As UInt32, _
            ByVal lParam As Int32) As IntPtr

        ''' <summary>
        ''' Passing the structure ByRef makes the marshaller send a pointer to it as lParam.
        ''' </summary>
        Private Declare Function SendMessage Lib "coredll" Alias "SendMessage" ( _
            ByVal hWnd As IntPtr, ByVal Msg As UInt32, ByVal wParam As UInt32, _
            ByRef img As LVBKIMAGE) As IntPtr

        ''' <summary>
        ''' Takes the tab control's first child window and ORs &amp;H4000 into its existing window
        ''' style, so the flags already set are kept.
        ''' </summary>
        Public Shared Sub EnableTabStyle(ByVal tabControl As TabControl)
            Dim childHwnd As IntPtr = WindowHelper.GetWindow( _
                tabControl.Handle, GW_CHILD)

            Dim style As Int32 = WindowHelper.GetWindowLong( _
                childHwnd, GWL_STYLE)

            WindowHelper.SetWindowLong( _
                childHwnd, GWL_STYLE, style Or &H4000)
        End Sub


        ''' <summary>
        ''' Reads the current extended styles first and ORs the theme flag into them, so styles that
        ''' are already set are not cleared.
        ''' </summary>
        Public Shared Sub EnableListViewStyle(ByVal listView As ListView)
            Dim exStyle As Int32 = CType(SendMessage( _
                listView.Handle, LVM_GETEXTENDEDLISTVIEWSTYLE, 0, 0), Int32)

            SendMessage(listView.Handle, _
                LVM_SETEXTENDEDLISTVIEWSTYLE, 0, exStyle Or LVS_EX_THEME)
        End Sub

        Public Shared Sub SetBackgroundImage(ByVal listView As ListView, ByVal path As String)
            Dim bitmap As New Bitmap(path)
            ' GetHbitmap creates a separate GDI bitmap, so disposing the managed Bitmap afterwards
            ' leaves hBitmap usable.
            Dim hBitmap As IntPtr = bitmap.GetHbitmap()
            bitmap.Dispose()

            ' The source flag tells the list view to take the image from hbm. The offsets stay 0,
            ' which places the image at the top left.
            Dim img As New LVBKIMAGE With {.hbm = hBitmap, .ulFlags = LVBKIF_SOURCE_HBITMAP}

            SendMessage(listView.Handle, LVM_SETBKIMAGE, 0, img)
        End Sub

        Public Shared Sub ShowGridLines(ByVal listView As ListView)
            ' Same read-then-OR pattern, here adding grid lines.
            Dim exStyle As Int32 = CType(SendMessage( _
                listView.Handle, LVM_GETEXTENDEDLISTVIEWSTYLE, 0, 0), Int32)

            SendMessage(listView.Handle, _
                LVM_SETEXTENDEDLISTVIEWSTYLE, 0, exStyle Or LVS_EX_GRIDLINES)
        End Sub


        Public Shared Sub EnableDoubleBuffering(ByVal listView As ListView)
            ' Same read-then-OR pattern, adding the double-buffer flag without disturbing other
            ' extended styles.
            Dim exStyle As Int32 = CType(SendMessage( _
                listView.Handle, LVM_GETEXTENDEDLISTVIEWSTYLE, 0, 0), Int32)

            SendMessage(listView.Handle, _
                LVM_SETEXTENDEDLISTVIEWSTYLE, 0, exStyle Or LVS_EX_DOUBLEBUFFER)
        End Sub

    End Class

End Module
