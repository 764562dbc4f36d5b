/*
 * Stand-in for the one function ZalvaTix takes from Windows' user32: HideCaret.
 * Mono has no user32, so this library is built as libuser32.so next to the program,
 * where Mono's DllImport("user32") finds it. It hides no caret and, like HideCaret
 * on a window that holds no caret, returns zero.
 */
int HideCaret(void *hWnd)
{
    (void)hWnd;
    return 0;
}
