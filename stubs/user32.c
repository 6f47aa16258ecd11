/*
 * Stand-in for the Windows user32 library, built as libuser32.so beside RT2Editor.exe. The editor
 * calls SendMessage only to draw sort arrows on list headers; this answers 0 and draws nothing.
 */
long SendMessage(void *hWnd, int msg, long wParam, long lParam)
{
    (void)hWnd; (void)msg; (void)wParam; (void)lParam;
    return 0;
}
