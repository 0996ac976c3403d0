/* Stand-in for the two Windows DLL functions that FormMain's start calls (CheckAndInstallFontIfNeeded):
 * gdi32 AddFontResourceA and user32 SendMessageA. Built as libwinapi.so by stubs/setup.sh and bound to
 * the Declares by the Mono dllmap in Y145GDT.exe.config. */
#include <fontconfig/fontconfig.h>

static int ApplicationFontCount(FcConfig *config)
{
    FcFontSet *fonts = FcConfigGetFonts(config, FcSetApplication);
    return fonts ? fonts->nfont : 0;
}

/* Registers the font file for this process with fontconfig, which libgdiplus reads; returns the
 * number of fonts added, 0 when the file could not be loaded. */
int AddFontResourceA(const char *fileName)
{
    FcConfig *config = FcConfigGetCurrent();
    int before = ApplicationFontCount(config);
    if (!FcConfigAppFontAddFile(config, (const FcChar8 *)fileName))
        return 0;
    return ApplicationFontCount(config) - before;
}

/* The only message sent is the WM_FONTCHANGE broadcast, and no other program here listens for it. */
int SendMessageA(void *window, int message, int wParam, const char *lParam)
{
    return 0;
}
