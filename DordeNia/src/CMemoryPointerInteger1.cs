using System.Windows;
using System.Windows.Controls;
using CalteVik;

namespace DordeNia
{
}
