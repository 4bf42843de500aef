/* Plain stand-in for the two user32 calls that the program makes outside an error handler:
 * SendMessageA (frmTerminal asks for the text box's rectangle and reads no answer) and
 * GetKeyState (frmTerminal_KeyUp asks for NumLock, reported as switched on). */
#define VK_NUMLOCK 0x90

int SendMessageA(int hwnd, int msg, int wParam, void *lParam)
{
    return 0;
}

short GetKeyState(int nVirtKey)
{
    return nVirtKey == VK_NUMLOCK ? 1 : 0;
}
