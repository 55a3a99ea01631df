/* Stand-in for Windows' user32.dll, which is not on Linux. The forms call these two functions to
   drag their borderless windows by the title bar: on Windows, SendMessage with WM_SYSCOMMAND and
   SC_MOVE + HTCAPTION runs the system's move loop, in which the window follows the pointer until
   the left button is released. Here that loop goes through Xlib: under Mono a form's Handle is an
   X11 window, whose top-level window is moved by the pointer's travel while the left button stays
   down. src/ProcessoTornoDRASAFEN.vbproj builds it on non-Windows into libuser32.DLL.so beside
   the program, where Mono looks for "user32.DLL". */

#include <X11/Xlib.h>
#include <unistd.h>

#define WM_SYSCOMMAND 0x112
#define SC_MOVE_HTCAPTION 0xF012

/* Nothing to release: Mono drops its own pointer grab when it handles the button's release,
   which comes after SendMessage below has returned. */
void ReleaseCapture(void)
{
}

void SendMessage(Window hWnd, int wMsg, int wParam, int lParam)
{
    static Display *display;
    Window root, parent, child, *children, window = hWnd;
    unsigned int count, buttons;
    int startX, startY, x, y, lastX, lastY, windowX, windowY;
    XWindowAttributes attributes;

    if (wMsg != WM_SYSCOMMAND || wParam != SC_MOVE_HTCAPTION)
        return;
    if (!display && !(display = XOpenDisplay(NULL)))
        return;

    root = DefaultRootWindow(display);
    if (!XQueryPointer(display, root, &root, &child, &startX, &startY, &windowX, &windowY, &buttons)
        || !(buttons & Button1Mask))
        return;

    /* The top-level window is the one whose parent is the root. */
    while (XQueryTree(display, window, &root, &parent, &children, &count)) {
        if (children)
            XFree(children);
        if (parent == root)
            break;
        window = parent;
    }
    XGetWindowAttributes(display, window, &attributes);
    lastX = startX;
    lastY = startY;
    while (XQueryPointer(display, root, &root, &child, &x, &y, &windowX, &windowY, &buttons)
           && (buttons & Button1Mask)) {
        if (x != lastX || y != lastY) {
            XMoveWindow(display, window, attributes.x + x - startX, attributes.y + y - startY);
            XFlush(display);
            lastX = x;
            lastY = y;
        }
        usleep(5000);
    }
}
