/*
 * Lets a WCDBrush be given as a brush string or a SolidColorBrush, and be turned back into another
 * form through WPF's BrushConverter. Both input forms become a new WCDBrush whose Background is
 * that brush, with the other properties at their defaults. Conversion back uses only Background,
 * so FillPattern and PatternForeground do not survive a round trip. Type checks for other types
 * defer to the inner BrushConverter.
 */
using System;
using System.ComponentModel;
using System.Globalization;
using System.Windows;
using System.Windows.Media;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class WCDBrushConverter : TypeConverter
    {
        /// <summary>
        /// One BrushConverter is created per instance and reused by every call.
        /// </summary>
        public WCDBrushConverter()
        {
            m_BrushConverter = new System.Windows.Media.BrushConverter();
        }

        /// <summary>
        /// True for string and SolidColorBrush, otherwise whatever BrushConverter says; ConvertFrom
        /// itself gives null for any type other than these two.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType)
        {
            // only need to override if we want to be able to convert from System.Windows.Media.SolidColorBrush -> this object
            if (sourceType == typeof(string))
                return true;
            else if (sourceType == typeof(System.Windows.Media.SolidColorBrush))
                return true;
            else
                return (m_BrushConverter.CanConvertFrom(context, sourceType));
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
        {
            // only need to override if we want to be able to convert from this object -> System.Windows.Media.SolidColorBrush
            if (destinationType == typeof(string))
                return true;
            else
                return (m_BrushConverter.CanConvertTo(context, destinationType));
        }

        /// <summary>
        /// A string is parsed by BrushConverter; for example "Red" yields a SolidColorBrush and so
        /// a WCDBrush with a red Background. Any result that is not a SolidColorBrush gives null.
        /// </summary>
        public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value)
        {
            // details of how to convert
            if (value.GetType() == typeof(string))
            {
                // converting from a string
                System.Windows.Media.SolidColorBrush solidBrush = m_BrushConverter.ConvertFrom(context, culture, value) as System.Windows.Media.SolidColorBrush;
                if (solidBrush != null)
                {
                    WCDBrush pWCDBrush = new WCDBrush();
                    pWCDBrush.Background = solidBrush;
                    return pWCDBrush;
                }
                else
                    return null;
            }
            else if (value.GetType() == typeof(System.Windows.Media.SolidColorBrush))
            {
                // convert from System.Windows.Media.SolidColorBrush
                WCDBrush pWCDBrush = new WCDBrush();
                // The given brush object itself becomes Background, so its Changed events later
                // drive pushes once the WCDBrush is linked, if it is not frozen.
                pWCDBrush.Background = (SolidColorBrush)value;
                return pWCDBrush;
            }

            return null;
        }

        /// <summary>
        /// Null is returned for a value that is not a WCDBrush or has no Background; otherwise the
        /// Background is formatted into destinationType by BrushConverter.
        /// </summary>
        public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType)
        {
            // details of how to convert
            WCDBrush pWCDBrush = value as WCDBrush;
            if (pWCDBrush != null && pWCDBrush.Background != null)
            {
                // convert to System.Windows.Media.SolidColorBrush
                return m_BrushConverter.ConvertTo(context, culture, pWCDBrush.Background, destinationType);
            }

            return null;
        }

        System.Windows.Media.BrushConverter m_BrushConverter;
    }
}
