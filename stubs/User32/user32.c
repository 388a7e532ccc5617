/* Stand-in for User32's AnimateWindow, the Windows window-effect call that frmWizard binds to
 * with DllImport("User32"). Mono has no User32, so this library (libUser32.so beside
 * GalriRio.exe) answers the call. The effect itself is not rebuilt: it reports success so the
 * program's own fade (FadeTimer over the cover form) runs as it does on Windows. */
int AnimateWindow(int hWnd, int dwTime, int dwFlags)
{
    (void)hWnd;
    (void)dwTime;
    (void)dwFlags;
    return 1;
}
