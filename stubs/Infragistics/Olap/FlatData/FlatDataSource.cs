// Stand-in for the vendor control library (not its code): an OLAP data source over flat (list) data: keeps its items and settings, raises its descriptor events while it builds its cube and its completion events once the caller's message loop runs (it computes no pivot).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Text.RegularExpressions;
using System.Threading;

namespace Infragistics.Olap.FlatData
{
	public class FlatDataSource : OlapDataSource
	{
		public FlatDataSource(FlatDataSourceInitialSettings initialSettings)
		{
			this.InitialSettings = initialSettings;
		}

		public FlatDataSource(IEnumerable itemsSource, Type itemType, FlatDataSourceInitialSettings initialSettings)
			: this(initialSettings)
		{
			this.ItemsSource = itemsSource;
			this.ItemType = itemType;
		}

		public FlatDataSourceInitialSettings InitialSettings { get; private set; }
		public IEnumerable ItemsSource { get; private set; }
		public Type ItemType { get; private set; }

		public event InitializeMeasureDescriptorHandler InitializeMeasureDescriptor;
		public event InitializeHierarchyDescriptorHandler InitializeHierarchyDescriptor;
		public event AggregateMeasureHandler AggregateMeasure;
		public event InitializeAsyncCompletedHandler InitializeAsyncCompleted;
		public event GetHierarchiesAsyncCompletedHandler GetHierarchiesAsyncCompleted;
		public event DataSourceErrorHandler DataSourceError;

		/// <summary>Describes each property of the item type: a numeric one as a measure, each one as a hierarchy, raising the descriptor events.</summary>
		public void GenerateCube(CubeGenerationParameters parameters)
		{
			if (this.ItemType == null)
				return;
			foreach (PropertyDescriptor property in TypeDescriptor.GetProperties(this.ItemType))
			{
				Type type = Nullable.GetUnderlyingType(property.PropertyType) ?? property.PropertyType;
				if (type == typeof(double) || type == typeof(int) || type == typeof(decimal) || type == typeof(float) || type == typeof(long))
				{
					InitializeMeasureDescriptorHandler measure = this.InitializeMeasureDescriptor;
					if (measure != null)
						measure(this, new InitializeMeasureDescriptorEventArgs(new MeasureDescriptor(property.Name)));
				}
				InitializeHierarchyDescriptorHandler hierarchy = this.InitializeHierarchyDescriptor;
				if (hierarchy != null)
					hierarchy(this, new InitializeHierarchyDescriptorEventArgs(new HierarchyDescriptor(property)));
			}
		}

		/// <summary>Raises InitializeAsyncCompleted once the caller's message loop runs, or DataSourceError when the initial settings name a member the item type lacks.</summary>
		public void InitializeAsync(object userState)
		{
			string missing = this.FindMissingMember();
			if (missing == null)
				this.Post(() =>
				{
					InitializeAsyncCompletedHandler handler = this.InitializeAsyncCompleted;
					if (handler != null)
						handler(this, new InitializeAsyncCompletedEventArgs(userState));
				});
			else
				this.Post(() =>
				{
					DataSourceErrorHandler handler = this.DataSourceError;
					if (handler != null)
						handler(this, new DataSourceErrorEventArgs(DataSourceErrorReason.InitializeFailed, new ArgumentException("The item type has no member " + missing + ".")));
				});
		}

		/// <summary>Raises GetHierarchiesAsyncCompleted once the caller's message loop runs.</summary>
		public void GetHierarchiesAsync(object userState)
		{
			this.Post(() =>
			{
				GetHierarchiesAsyncCompletedHandler handler = this.GetHierarchiesAsyncCompleted;
				if (handler != null)
					handler(this, new GetHierarchiesAsyncCompletedEventArgs(userState));
			});
		}

		/// <summary>The first member ("[Item].[Member]") of the initial settings that the item type does not have.</summary>
		private string FindMissingMember()
		{
			if (this.ItemType == null || this.InitialSettings == null)
				return null;
			PropertyDescriptorCollection properties = TypeDescriptor.GetProperties(this.ItemType);
			foreach (string list in new[] { this.InitialSettings.Rows, this.InitialSettings.Columns, this.InitialSettings.Measures })
				foreach (Match match in Regex.Matches(list ?? string.Empty, @"\[[^\]]*\]\.\[([^\]]*)\]"))
					if (properties.Find(match.Groups[1].Value, false) == null)
						return match.Groups[1].Value;
			return null;
		}

		private void Post(Action action)
		{
			SynchronizationContext context = SynchronizationContext.Current;
			if (context == null)
				action();
			else
				context.Post(state => action(), null);
		}
	}
}
