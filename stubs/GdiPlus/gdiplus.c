/* Stand-in for Windows' gdiplus.dll, put in front of Mono's libgdiplus. Every call goes on to
   libgdiplus (linked here, so Mono finds the other entries through this library), except
   GdipDrawString: libgdiplus takes its layout box in device pixels whatever the page unit, where
   GDI+ takes it in page units. The box is turned into pixels first, so text drawn in millimetres
   (the printed reports) lands where their lines do. start.sh maps gdiplus here (a copy of Mono's config in MONO_CONFIG). */
#include <dlfcn.h>
typedef struct { float X, Y, Width, Height; } RectF;
typedef int (*FnDrawString)(void *, const void *, int, const void *, const RectF *, const void *, const void *);
int GdipGetPageUnit(void *g, int *unit);
int GdipGetPageScale(void *g, float *scale);
int GdipGetDpiX(void *g, float *dpi);

int GdipDrawString(void *g, const void *texto, int n, const void *fonte, const RectF *caixa, const void *formato, const void *pincel)
{
    static FnDrawString original;
    int unidade = 2; float escala = 1, dpi = 96, k = 0;
    RectF c;
    if (!original) original = (FnDrawString)dlsym(dlopen("libgdiplus.so.0", RTLD_LAZY), "GdipDrawString");
    if (!caixa || GdipGetPageUnit(g, &unidade) || GdipGetPageScale(g, &escala) || GdipGetDpiX(g, &dpi))
        return original(g, texto, n, fonte, caixa, formato, pincel);
    switch (unidade) { /* Point, Inch, Document, Millimeter */
    case 3: k = dpi / 72; break;
    case 4: k = dpi; break;
    case 5: k = dpi / 300; break;
    case 6: k = dpi / 25.4f; break;
    }
    if (k == 0) return original(g, texto, n, fonte, caixa, formato, pincel);
    k *= escala;
    c.X = caixa->X * k; c.Y = caixa->Y * k; c.Width = caixa->Width * k; c.Height = caixa->Height * k;
    return original(g, texto, n, fonte, &c, formato, pincel);
}
