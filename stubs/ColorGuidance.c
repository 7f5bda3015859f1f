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
 * returns 7 (bits 1, 2 and 4: all three filled); a bad id gives -1. Each cell is coloured as if
 * that cell were chosen, the other settings staying as they are:
 *     heat of a retransfer side  h = rtTemp + (5 - speed)                      0-9
 *     card-fix correction        c = OFF ? 0 : cfTemp + (4 - cfSpeed) + 1       0-10
 *     bend = | max(0, hFront + hBack - (8 + 3 * card)) - c |
 * A retransfer cell with h < 2 is pale blue (too little heat to transfer); otherwise a cell is
 * green for bend 0-1, yellow for 2-3 and pink from 4.  A retransfer cell's row is also the other
 * side's row (both sides share one temperature).
 */

#define COLOR_COLD  0xFFC8A0    /* RGB(160, 200, 255) */
#define COLOR_GOOD  0x90EE90    /* RGB(144, 238, 144) */
#define COLOR_WARN  0x80FFFF    /* RGB(255, 255, 128) */
#define COLOR_BEND  0xA0A0FF    /* RGB(255, 160, 160) */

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
    int excess = hFront + hBack - (8 + 3 * card);

    if (excess < 0)
        excess = 0;
    return excess > correction ? excess - correction : correction - excess;
}

static int color(int b)
{
    if (b <= 1)
        return COLOR_GOOD;
    if (b <= 3)
        return COLOR_WARN;
    return COLOR_BEND;
}

int GetGuidanceColorCode(int iGid, int *iFrontColor, int *iBackColor, int *iCardFixColor)
{
    int id = iGid, card, temp, front, back, cf, cfSpeed, correction, cell, row, col, heat;

    if (iGid < 0 || iGid >= 3 * 5 * 6 * 6 * 7 * 5)
        return -1;
    cfSpeed = id % 5; id /= 5;
    cf = id % 7; id /= 7;
    back = id % 6; id /= 6;
    front = id % 6; id /= 6;
    temp = id % 5;
    card = id / 5;
    correction = (cf == 6) ? 0 : cf + (4 - cfSpeed) + 1;

    /* Retransfer grids: 5 temperature rows by 6 columns, column = 5 - speed. */
    for (cell = 0; cell < 30; cell++) {
        row = cell / 6;
        col = cell % 6;
        heat = row + col;
        iFrontColor[29 - cell] =
            heat < 2 ? COLOR_COLD : color(bend(card, heat, row + (5 - back), correction));
        iBackColor[29 - cell] =
            heat < 2 ? COLOR_COLD : color(bend(card, row + (5 - front), heat, correction));
    }
    /* Card-fix grid: 6 temperature rows by 5 speed columns. */
    for (cell = 0; cell < 30; cell++) {
        row = cell / 5;
        col = cell % 5;
        iCardFixColor[29 - cell] =
            color(bend(card, temp + (5 - front), temp + (5 - back), row + (4 - col) + 1));
    }
    return 7;
}
