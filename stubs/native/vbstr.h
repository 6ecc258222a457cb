/* Shared by the stand-ins that Visual Basic's Declare calls with String arguments.
   A Declare passes a ByVal String by reference (VBByRefStr): after the call, Mono 6 copies the native text back into
   the caller's variable taking as many bytes as the string had characters, which throws ArgumentException ("Partial
   byte sequence") on UTF-8 text with accents, after the function has done its work. vb_str_volta() rewrites such an
   argument, once it has been used, with one byte per character (accents dropped: "Ç" gives "C"), so that the copy
   back reads whole characters; ASCII text stays as it was. */
#ifndef GW_VBSTR_H
#define GW_VBSTR_H

static void vb_str_volta(char *s)
{
    /* U+00C0 to U+00FF without their accents */
    static const char latin1[] = "AAAAAAACEEEEIIIIDNOOOOOxOUUUUYTsaaaaaaaceeeeiiiidnooooo/ouuuuyty";
    if (!s) return;
    while (*s && !(*s & 0x80)) s++; /* ASCII text is left untouched (and may be read-only) */
    unsigned char *r = (unsigned char *)s, *w = (unsigned char *)s;
    while (*r) {
        unsigned char c = *r;
        if (c < 0x80) { *w++ = *r++; continue; }
        int n = c >= 0xF0 ? 4 : c >= 0xE0 ? 3 : c >= 0xC0 ? 2 : 1;
        unsigned cp = n == 2 ? ((c & 0x1Fu) << 6 | (r[1] & 0x3Fu)) : 0;
        for (int i = 1; i < n; i++)
            if ((r[i] & 0xC0) != 0x80) { n = i; break; }
        r += n;
        if (cp >= 0xC0 && cp <= 0xFF) *w++ = (unsigned char)latin1[cp - 0xC0];
        else {
            *w++ = '?';
            if (n == 4) *w++ = '?'; /* a character beyond U+FFFF counts twice in a .NET string */
        }
    }
    *w = 0;
}

#endif
