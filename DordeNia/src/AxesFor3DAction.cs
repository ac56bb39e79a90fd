namespace DordeNia
{
    /// <summary>
    /// Native I3DChartDisplaySupplier::AxesFor3DAction: the axes a 3D rotate, pan or zoom acts on. The
    /// single axes are bits 1, 2 and 4; the combined members are their sums.
    /// </summary>
    public enum AxesFor3DAction
    {
        AFA_NONE = 0,
        AFA_X = 1,
        AFA_Y = 2,
        AFA_XY = 3,
        AFA_Z = 4,
        AFA_XZ = 5,
        AFA_YZ = 6,
        AFA_XYZ = 7
    }
}
