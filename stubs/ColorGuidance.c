/*
 * Stand-in for ColorGuidance.dll, the printer maker's colour guidance for the retransfer and
 * card-fix grids (ColorGuid.vb; called by Common.SetGuidelineB for the Card_Retransfer and
 * Card_Fix pages). The maker's calibration table cannot be had, so this computes a plain guide
 * from the settings instead.
 *
 * GetColorGuidanceID(card, rtTemp, frontSpeed, backSpeed, cfTemp, cfSpeed) packs the settings
 * into one id: card 0-2 (PVC, PET-G, HR-PET-G), retransfer temperature row 0-4, front and back
 * retransfer speeds 0-5, card-fix temperature row 0-5 or 10 for OFF (its speed then does not
 * count), card-fix speed 0-4:
 *     id = ((((card * 5 + rtTemp) * 6 + frontSpeed) * 6 + backSpeed) * 7 + cf) * 5 + cfSpeed
 * with cf = 6 for OFF. Any other value gives -1.
 *
 * GetGuidanceColorCode(id, front, back, cardFix) fills 30 OLE colours (0x00BBGGRR) in each of
 * the three arrays, last grid cell first (SetGuidelineB stores entry i in cell 29 - i), and
 * returns 7 (bits 1, 2 and 4: all three filled); a bad id gives -1.
 *
 * Retransfer grids (cell = temp * 6 + 5 - speed): the page says transfer and heat deformation
 * grow towards the upper right, i.e. with temperature and speed value, and its legend gives the
 * colours. Each cell is judged as if it were chosen, the other settings staying as they are (the
 * other side moves to the same temperature row):
 *     heat of a side        h = temp + speed                                  0-9
 *     card-fix correction   c = OFF ? 0 : cfTemp + (4 - cfSpeed) + 1           0-10
 *     bend = max(0, hFront + hBack - (8 + 3 * card) - c)
 *     h < 2: transfer fails (RGB 128,128,255); else temp 2 and speed 2 + card: standard (lime);
 *     else bend 0-1: right range (cyan), 2-4: warps (yellow), 5 and more: do not set (red).
 * Card-fix grid (cell = cfTemp * 5 + cfSpeed): the page says correction grows from lower left to
 * upper right and that one colour means one strength, so a cell's colour shows its strength
 * cfTemp + (4 - cfSpeed), 0-9, from pale yellow RGB(255,255,204) to orange RGB(255,102,0).
 */

#define COLOR_STANDARD  0x00FF00    /* the legend's colours: Lime */
#define COLOR_RANGE     0xFFFF00    /* Cyan */
#define COLOR_WARP      0x00FFFF    /* Yellow */
#define COLOR_FAIL      0xFF8080    /* RGB(128, 128, 255) */
#define COLOR_NEVER     0x0000FF    /* Red */

int GetColorGuidanceID(int iCard, int iRfTemp, int iRfFrontVelocity, int iRfBackVelocity,
                       int iCfTemp, int iCfVelocity)
{
    int cf = iCfTemp;

    if (iCfTemp == 10) {
        cf = 6;
        iCfVelocity = 0;
    }
    if (iCard < 0 || iCard > 2 || iRfTemp < 0 || iRfTemp > 4 || iRfFrontVelocity < 0 ||
        iRfFrontVelocity > 5 || iRfBackVelocity < 0 || iRfBackVelocity > 5 || iCfTemp < 0 ||
        (iCfTemp > 5 && iCfTemp != 10) || iCfVelocity < 0 || iCfVelocity > 4)
        return -1;
    return ((((iCard * 5 + iRfTemp) * 6 + iRfFrontVelocity) * 6 + iRfBackVelocity) * 7 + cf) * 5 +
           iCfVelocity;
}

static int bend(int card, int hFront, int hBack, int correction)
{
    int b = hFront + hBack - (8 + 3 * card) - correction;

    return b > 0 ? b : 0;
}

static int color(int card, int temp, int speed, int b)
{
    if (temp + speed < 2)
        return COLOR_FAIL;
    if (temp == 2 && speed == 2 + card)
        return COLOR_STANDARD;
    if (b <= 1)
        return COLOR_RANGE;
    if (b <= 4)
        return COLOR_WARP;
    return COLOR_NEVER;
}

int GetGuidanceColorCode(int iGid, int *iFrontColor, int *iBackColor, int *iCardFixColor)
{
    int id = iGid, card, front, back, cf, cfSpeed, correction, cell, row, speed, k;

    if (iGid < 0 || iGid >= 3 * 5 * 6 * 6 * 7 * 5)
        return -1;
    cfSpeed = id % 5; id /= 5;
    cf = id % 7; id /= 7;
    back = id % 6; id /= 6;
    front = id % 6; id /= 6;
    card = id / 5;                      /* the temperature row, id % 5, is each cell's own */
    correction = (cf == 6) ? 0 : cf + (4 - cfSpeed) + 1;

    for (cell = 0; cell < 30; cell++) {
        row = cell / 6;
        speed = 5 - cell % 6;
        iFrontColor[29 - cell] =
            color(card, row, speed, bend(card, row + speed, row + back, correction));
        iBackColor[29 - cell] =
            color(card, row, speed, bend(card, row + front, row + speed, correction));
    }
    for (cell = 0; cell < 30; cell++) {
        k = cell / 5 + (4 - cell % 5);
        iCardFixColor[29 - cell] = ((204 - 204 * k / 9) << 16) | ((255 - 153 * k / 9) << 8) | 255;
    }
    return 7;
}
