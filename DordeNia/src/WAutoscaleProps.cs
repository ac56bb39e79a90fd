/*
 * Holds the autoscale settings of chart axes as WPF dependency properties and keeps a list of
 * chart and axis-index pairs that use them. Charts register through AddChartReference and
 * unregister through RemoveChartReference, and each pair is kept at most once. When any of the
 * nine settings changes, OnPropertyChanged calls UpdateAutoscaleProperties on every registered
 * chart with that chart's axis index. One settings object can therefore drive several axes,
 * including several axes of the same chart.
 */
using System.Collections.Generic;
using System.Windows;
using System.Windows.Threading;

namespace DordeNia
{
	public class WAutoscaleProps : DependencyObject
	{
		/// <summary>
		/// Pairs a chart with one of its axes. Because it is a struct, each list entry is a copy,
		/// and an entry is found again by comparing both fields.
		/// </summary>
		struct ChartReference
		{
			public WFacChart m_RefChart;
			public int m_iAxisIndex;

			public ChartReference(WFacChart RefChart, int iAxisIndex)
			{
				m_RefChart = RefChart;
				m_iAxisIndex = iAxisIndex;
			}
		}

		/// <summary>
		/// Defaults are 5.0 for both shares, 0.0 and 10.0 for their lower and upper bounds, NaN for
		/// both MinRangeScale values and 1000.0 for Timeout. Nothing in this class clamps a share
		/// to its bounds; the values are only passed on to the charts.
		/// </summary>
		public static readonly DependencyProperty ViewMinShareProperty = DependencyProperty.Register("ViewMinShare", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(5.0));
		public static readonly DependencyProperty ViewMaxShareProperty = DependencyProperty.Register("ViewMaxShare", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(5.0));
		public static readonly DependencyProperty ViewMinShareMinimumProperty = DependencyProperty.Register("ViewMinShareMinimum", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(0.0));
		public static readonly DependencyProperty ViewMinShareMaximumProperty = DependencyProperty.Register("ViewMinShareMaximum", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(10.0));
		public static readonly DependencyProperty ViewMaxShareMinimumProperty = DependencyProperty.Register("ViewMaxShareMinimum", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(0.0));
		public static readonly DependencyProperty ViewMaxShareMaximumProperty = DependencyProperty.Register("ViewMaxShareMaximum", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(10.0));
		public static readonly DependencyProperty MinRangeScaleMinProperty = DependencyProperty.Register("MinRangeScaleMin", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(double.NaN));
		public static readonly DependencyProperty MinRangeScaleMaxProperty = DependencyProperty.Register("MinRangeScaleMax", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(double.NaN));
		public static readonly DependencyProperty TimeoutProperty = DependencyProperty.Register("Timeout", typeof(double), typeof(WAutoscaleProps), new PropertyMetadata(1000.0));

		/// <summary>
		/// Registered chart and axis pairs in registration order. No pair occurs twice because
		/// AddChartReference checks before adding.
		/// </summary>
		private readonly List<ChartReference> m_RefCharts = new List<ChartReference>();

		public WAutoscaleProps()
		{
		}

		public double ViewMinShare
		{
			get { return (double)GetValue(ViewMinShareProperty); }
			set { SetValue(ViewMinShareProperty, value); }
		}

		public double ViewMaxShare
		{
			get { return (double)GetValue(ViewMaxShareProperty); }
			set { SetValue(ViewMaxShareProperty, value); }
		}

		public double ViewMinShareMinimum
		{
			get { return (double)GetValue(ViewMinShareMinimumProperty); }
			set { SetValue(ViewMinShareMinimumProperty, value); }
		}

		public double ViewMinShareMaximum
		{
			get { return (double)GetValue(ViewMinShareMaximumProperty); }
			set { SetValue(ViewMinShareMaximumProperty, value); }
		}

		public double ViewMaxShareMinimum
		{
			get { return (double)GetValue(ViewMaxShareMinimumProperty); }
			set { SetValue(ViewMaxShareMinimumProperty, value); }
		}

		public double ViewMaxShareMaximum
		{
			get { return (double)GetValue(ViewMaxShareMaximumProperty); }
			set { SetValue(ViewMaxShareMaximumProperty, value); }
		}

		public double MinRangeScaleMin
		{
			get { return (double)GetValue(MinRangeScaleMinProperty); }
			set { SetValue(MinRangeScaleMinProperty, value); }
		}

		public double MinRangeScaleMax
		{
			get { return (double)GetValue(MinRangeScaleMaxProperty); }
			set { SetValue(MinRangeScaleMaxProperty, value); }
		}

		public double Timeout
		{
			get { return (double)GetValue(TimeoutProperty); }
			set { SetValue(TimeoutProperty, value); }
		}

		protected override void OnPropertyChanged(DependencyPropertyChangedEventArgs e)
		{
			base.OnPropertyChanged(e);

			// Only the nine settings declared here trigger an update, and they are matched by
			// registered name. Each chart is updated once per referenced axis, so a chart
			// registered for axes 0 and 1 gets two calls with the matching index.
			if (e.Property.Name == "ViewMinShare"
				|| e.Property.Name == "ViewMaxShare"
				|| e.Property.Name == "ViewMinShareMinimum"
				|| e.Property.Name == "ViewMinShareMaximum"
				|| e.Property.Name == "ViewMaxShareMinimum"
				|| e.Property.Name == "ViewMaxShareMaximum"
				|| e.Property.Name == "MinRangeScaleMin"
				|| e.Property.Name == "MinRangeScaleMax"
				|| e.Property.Name == "Timeout")
			{
				foreach (var chartReference in m_RefCharts)
				{
					chartReference.m_RefChart.UpdateAutoscaleProperties(chartReference.m_iAxisIndex);
				}
			}
		}

		internal void AddChartReference(WFacChart pRefChart, int iAxisIndex)
		{
			// A null chart is ignored. If the same chart (compared with ==) is already registered
			// with the same axis index, the method returns early, so repeated registration adds
			// nothing.
			if (pRefChart != null)
			{
				foreach (var reference in m_RefCharts)
				{
					if (reference.m_RefChart == pRefChart && reference.m_iAxisIndex == iAxisIndex)
					{
						return;
					}
				}

				var newReference = new ChartReference(pRefChart, iAxisIndex);
				m_RefCharts.Add(newReference);
			}
		}

		internal void RemoveChartReference(WFacChart pRefChart, int iAxisIndex)
		{
			if (pRefChart != null)
			{
				// Removes the entry whose chart and axis index both match. Entries of the same
				// chart for other axes stay, and a null chart or a pair that is not registered
				// changes nothing.
				for (var i = 0; i < m_RefCharts.Count; ++i)
				{
					if (m_RefCharts[i].m_RefChart == pRefChart)
					{
						var chart = m_RefCharts[i];
						if (chart.m_iAxisIndex == iAxisIndex)
						{
							m_RefCharts.RemoveAt(i);
						}
					}
				}
			}
		}
	}
}
