/*
 * Stand-in for gdi32.dll on Mono: the three calls frmImportExport makes, SelectObject,
 * GetFontUnicodeRanges and DeleteObject, which libgdiplus (Mono's gdi32) lacks.
 * PhoTransEdit.exe.config maps them here. A device context is what Graphics.GetHdc() gives on
 * Mono (libgdiplus's GpGraphics), a font is what Font.ToHfont() gives (libgdiplus's GpFont);
 * fontconfig gives the characters of the regular face of that font's family.
 */
#include <stdint.h>
#include <stddef.h>
#include <fontconfig/fontconfig.h>

/* From libgdiplus. */
int GdipGetFamily(void *font, void **family);
int GdipGetFamilyName(void *family, uint16_t name[32], uint16_t language);
int GdipDeleteFontFamily(void *family);

#define MAX_DC 64
static struct { void *hdc; void *font; } s_dc[MAX_DC];  /* a slot is free while font is NULL */

static int FindDc(void *hdc)
{
    int i;
    for (i = 0; i < MAX_DC; i++)
        if (s_dc[i].font && s_dc[i].hdc == hdc) return i;
    return -1;
}

/* Selects the font into the device context and returns the one selected before (NULL if none). */
void *SelectObject(void *hdc, void *obj)
{
    int i = FindDc(hdc);
    void *prev = NULL;
    if (i >= 0) {
        prev = s_dc[i].font;
        s_dc[i].font = obj;
        return prev;
    }
    for (i = 0; obj && i < MAX_DC; i++)
        if (!s_dc[i].font) { s_dc[i].hdc = hdc; s_dc[i].font = obj; break; }
    return NULL;
}

/* Fails (0) while the font is selected into a device context. Else succeeds: on Mono the font
   belongs to its Font object, which frees it, so there is nothing more to delete. */
int DeleteObject(void *obj)
{
    int i;
    for (i = 0; i < MAX_DC; i++)
        if (s_dc[i].font == obj) return 0;
    return 1;
}

/* Fills a GLYPHSET (cbThis, flAccel, cGlyphsSupported, cRanges, then WCRANGEs of first character
   and count) with the font's characters below U+10000 when lpgs is not NULL; returns its size. */
uint32_t GetFontUnicodeRanges(void *hdc, void *lpgs)
{
    uint32_t *head = lpgs;
    uint16_t *ranges = lpgs ? (uint16_t *)(head + 4) : NULL;
    uint16_t wname[32];
    char name[96], *p = name;
    void *family = NULL;
    uint32_t cRanges = 0, cGlyphs = 0, run = 0, last = 0, base, next, map[FC_CHARSET_MAP_SIZE];
    int i = FindDc(hdc), n;
    FcPattern *pat, *match;
    FcCharSet *cs;
    FcResult res;

    if (i < 0 || GdipGetFamily(s_dc[i].font, &family) != 0) return 0;
    n = GdipGetFamilyName(family, wname, 0);
    GdipDeleteFontFamily(family);
    if (n != 0) return 0;
    for (i = 0; i < 32 && wname[i]; i++) {    /* UTF-16 to UTF-8, characters below U+10000 */
        if (wname[i] < 0x80) *p++ = (char)wname[i];
        else if (wname[i] < 0x800) { *p++ = 0xC0 | wname[i] >> 6; *p++ = 0x80 | (wname[i] & 0x3F); }
        else { *p++ = 0xE0 | wname[i] >> 12; *p++ = 0x80 | (wname[i] >> 6 & 0x3F); *p++ = 0x80 | (wname[i] & 0x3F); }
    }
    *p = 0;

    pat = FcPatternBuild(NULL, FC_FAMILY, FcTypeString, name, (char *)NULL);
    FcConfigSubstitute(NULL, pat, FcMatchPattern);
    FcDefaultSubstitute(pat);
    match = FcFontMatch(NULL, pat, &res);
    FcPatternDestroy(pat);
    if (!match) return 0;
    if (FcPatternGetCharSet(match, FC_CHARSET, 0, &cs) == FcResultMatch) {
        for (base = FcCharSetFirstPage(cs, map, &next); base != FC_CHARSET_DONE && base < 0x10000;
             base = FcCharSetNextPage(cs, map, &next)) {
            for (n = 0; n < 256; n++) {
                uint32_t c = base + n;
                if (!(map[n >> 5] & (1u << (n & 31)))) continue;
                if (run == 0 || c != last + 1 || run == 0xFFFF) {   /* a new WCRANGE */
                    if (ranges) ranges[2 * cRanges] = (uint16_t)c;
                    cRanges++;
                    run = 0;
                }
                if (ranges) ranges[2 * cRanges - 1] = (uint16_t)(run + 1);
                run++;
                cGlyphs++;
                last = c;
            }
        }
    }
    FcPatternDestroy(match);
    if (head) { head[0] = 16 + 4 * cRanges; head[1] = 0; head[2] = cGlyphs; head[3] = cRanges; }
    return 16 + 4 * cRanges;
}
