/*
 * Numbering starts at 1, so default(GestureState) is 0, a value that matches no named member.
 */
namespace DordeNia
{
    public enum GestureState
    {
        GS_STARTED = 1,
        GS_UPDATED = 2,
        GS_FINISHED = 3,
        GS_CANCELED = 4
    }
}
