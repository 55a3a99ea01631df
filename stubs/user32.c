/* Stand-in for Windows' user32.dll, which is not on Linux. The forms call these two functions to
   drag their borderless windows by the title bar; here they do nothing, and moving a window is
   left to the desktop. src/ProcessoTornoDRASAFEN.vbproj builds it on non-Windows into
   libuser32.DLL.so beside the program, where Mono looks for "user32.DLL". */

void ReleaseCapture(void)
{
}

void SendMessage(void *hWnd, int wMsg, int wParam, int lParam)
{
}
