/* Stand-in for Windows' dwmapi.dll, which Mono cannot load off Windows. Built into libdwmapi.so
   beside App.exe, where Mono finds it for "dwmapi.dll". There is no glass frame to extend here:
   it draws nothing and reports success (S_OK), as the splash screen expects. */
typedef struct { int cxLeftWidth, cxRightWidth, cyTopHeight, cyBottomHeight; } MARGINS;

int DwmExtendFrameIntoClientArea(void *hWnd, const MARGINS *pMarInset)
{
    (void)hWnd;
    (void)pMarInset;
    return 0;
}
