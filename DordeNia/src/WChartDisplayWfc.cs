/*
 * Plain data holders passed along with drag, mouse and drag-feedback events. Three of them carry a
 * bHandled flag that starts false and lets a receiver report that it consumed the event.
 */
using CalteVik;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Media.Animation;
using System.Windows.Forms;
using System.Windows.Input ;
using System.Windows.Interop ;
using System.Drawing;
using System.Windows.Threading;


namespace DordeNia
{
    public class DragBeginArgs
    {
        public  System.Windows.Forms.DataObject DragData;
        public  System.Drawing.Bitmap CursorBitmap;
        public  System.Windows.Vector CursorHotSpot;

        /// <summary>
        /// CursorHotSpot is not set here, so it keeps the default zero vector (0, 0) until a caller
        /// assigns it.
        /// </summary>
        public DragBeginArgs()
        {
            DragData = null;
            CursorBitmap = null;
        }
    }

    public class DragForwardArgs
    {
        public System.Windows.Forms.DragEventArgs DragArgs;
        public bool bHandled;

        public DragForwardArgs()
        {
            DragArgs = null;
            bHandled= false;
        }
    }

    public class MouseEventBeginArgs
    {
        public System.Windows.Forms.MouseEventArgs MouseBeginArgs;
        public bool bHandled;

        public MouseEventBeginArgs()
        {
            MouseBeginArgs = null;
            bHandled = false;
        }
    }

    public class FeedbackForwardArgs
    {
        public System.Windows.Forms.GiveFeedbackEventArgs FeedbackArgs;
        /// <summary>
        /// Cursor to show during feedback; it stays null until a handler supplies one.
        /// </summary>
        public System.Windows.Forms.Cursor CDCursor;
        public bool bHandled;

        public FeedbackForwardArgs()
        {
            FeedbackArgs = null;
            CDCursor = null;
            bHandled = false;
        }
    }

}
