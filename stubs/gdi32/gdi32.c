/* Stand-in for BitBlt of the Windows DLL gdi32.dll, for tpGraph's CaptureControl under Mono.
 * Mono's Graphics.GetHdc() hands out libgdiplus's graphics object: its first field is an int
 * (the backend), its second the cairo_t that draws on the surface. BitBlt paints the source
 * surface onto the destination at (x - sx, y - sy), clipped to the w by h rectangle at (x, y).
 * Only the plain copy (SRCCOPY) that the program asks for is done.
 * Build: gcc -shared -fPIC -o libgdi32.so gdi32.c -l:libcairo.so.2 */
#include <cairo/cairo.h>

struct gp_graphics {
    int backend;
    cairo_t *ct;
};

int BitBlt(struct gp_graphics *dst, int x, int y, int w, int h,
           struct gp_graphics *src, int sx, int sy, int rop)
{
    (void)rop;
    if (!dst || !src || !dst->ct || !src->ct)
        return 0;
    cairo_surface_t *from = cairo_get_target(src->ct);
    cairo_surface_flush(from);
    cairo_save(dst->ct);
    cairo_identity_matrix(dst->ct);
    cairo_set_operator(dst->ct, CAIRO_OPERATOR_SOURCE);
    cairo_set_source_surface(dst->ct, from, x - sx, y - sy);
    cairo_rectangle(dst->ct, x, y, w, h);
    cairo_fill(dst->ct);
    cairo_restore(dst->ct);
    cairo_surface_flush(cairo_get_target(dst->ct));
    return 1;
}
