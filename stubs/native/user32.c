/* Stand-in for user32.dll, a window manager it is not: SetWindowPos, which moduleAlwaysOnTop calls to
 * pin a window on top, reports success and changes nothing. */
int SetWindowPos(int hwnd, int hWndInsertAfter, int x, int y, int cx, int cy, int flags)
{
    return 1;
}
