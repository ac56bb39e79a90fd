/* Stand-in for the native library "ChartDisplayWfc.Net": the one function the library imports with
   DllImport (Module1.cla, called by CRect_float.Normalize): normalises a CRect<float>
   {left, top, right, bottom} so that left <= right and top <= bottom. Everything else of the engine
   is managed code compiled into DordeNia.dll (stubs/ChartEngine/*.cs). */
void cla(float *r)
{
    float t;
    if (!r) return;
    if (r[0] > r[2]) { t = r[0]; r[0] = r[2]; r[2] = t; }
    if (r[1] > r[3]) { t = r[1]; r[1] = r[3]; r[3] = t; }
}
