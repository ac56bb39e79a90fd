/*
 * Declares the drag-and-drop callback contract, from preparing a drag through enter, move, leave
 * and drop to finish or cancel. Positions, drag data, modifier keys and drag images are exchanged
 * through ref parameters.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface IDragDropHandling
    {
        [return: MarshalAs(UnmanagedType.U1)]
        bool aboutToBeDragged(ref CPoint_float fPosition, ref List<String> DragData, ref CPoint_float fHotSpotPosition, ref uint uImageWidth, ref uint uImageHeight, ref List<sbyte> DragImage);

        void dragStarted(ref CPoint_float fPosition);

        /// <summary>
        /// bSuppressPixmap is a plain ref bool with no MarshalAs attribute, unlike the U1 bool
        /// return values here.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool dragEnter(ref CPoint_float fPosition, ref List<String> DragData, ref ModifierKey eModifierKey, ref bool bSuppressPixmap);

        [return: MarshalAs(UnmanagedType.U1)]
        bool dragMove(ref CPoint_float fPosition, ref ModifierKey eModifierKey, ref bool bSuppressPixmap);

        void dragLeave();

        void dragFinished();

        void dragCancelled();

        [return: MarshalAs(UnmanagedType.U1)]
        bool dropEvent(ref CPoint_float fPosition, ref CPoint_float fMousePos, ref List<String> DragData, ref ModifierKey eModifierKey);
    }
}
