/*
 * Groups three independently numbered sets of codes in one enum, each set starting again at 0.
 */
namespace DordeNia
{
    public enum GuiDataSubItem
    {
        SCALE_LIMITS = 0,
        /// <summary>
        /// COORDSYS_VIEWPORT_X equals SCALE_LIMITS, so a switch cannot carry both as case labels
        /// and ToString of 0 may print either name.
        /// </summary>
        COORDSYS_VIEWPORT_X = 0,
        COORDSYS_VIEWPORT_Y = 1,
        COORDSYS_VIEWPORT_Z = 2,
        COORDSYS_ZOOMSTATE = 3,
        /// <summary>
        /// This set restarts at 0 and overlaps COORDSYS values 0 to 3 numerically; comparisons
        /// cannot tell which group a value came from.
        /// </summary>
        DISPLAYOBJECT_CURRENT_INDEX = 0,
        DISPLAYOBJECT_DATA_X = 1,
        DISPLAYOBJECT_DATA_Y = 2,
        DISPLAYOBJECT_DATA_Z = 3,
        DISPLAYOBJECT_DATA_X_EDIT_REQUEST = 4,
        DISPLAYOBJECT_DATA_Y_EDIT_REQUEST = 5,
        DISPLAYOBJECT_DATA_Z_EDIT_REQUEST = 6,
        DISPLAYOBJECT_ENABLE = 7,
        DISPLAYOBJECT_ENABLE_REQUEST = 8,
        DISPLAYOBJECT_SELECT = 9,
        DISPLAYOBJECT_REFTRACE = 10,
        DISPLAYOBJECT_OUTSIDE_VIEW = 11
    }
}
