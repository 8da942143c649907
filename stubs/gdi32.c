/* Stand-in for the Windows gdi32 library: GetDeviceCaps alone, for the one printing device this
 * machine has, the CUPS PDF queue's US Letter sheet at 300 dots per inch with no unprintable edge
 * (its PPD gives the whole sheet as imageable). Mono maps gdi32 here through ThumbPrint.exe.config. */

enum {
    HORZRES = 8, VERTRES = 10, LOGPIXELSX = 88, LOGPIXELSY = 90,
    PHYSICALWIDTH = 110, PHYSICALHEIGHT = 111, PHYSICALOFFSETX = 112, PHYSICALOFFSETY = 113
};

#define DPI 300

int GetDeviceCaps(void *hdc, int index)
{
    (void)hdc;
    switch (index) {
    case LOGPIXELSX:
    case LOGPIXELSY:
        return DPI;
    case PHYSICALWIDTH:
    case HORZRES:
        return DPI * 17 / 2;    /* 8.5 in. */
    case PHYSICALHEIGHT:
    case VERTRES:
        return DPI * 11;        /* 11 in. */
    default:                    /* PHYSICALOFFSETX/Y and anything else */
        return 0;
    }
}
