using System;
using Infragistics.Win.Serialization;
using System.Security.Permissions;
using System.Reflection;
using Infragistics.Win.UltraWinCarousel.Pathing;
using System.Runtime.Serialization.Formatters.Soap;

namespace Infragistics.Win.UltraWinCarousel.Serialization
{
	/// <summary>
	/// Provides functionalty for binding all the curousel path serialization types.
	/// </summary>
	public class CarouselPathBinder : Infragistics.Win.Serialization.Binder
	{
		#region BindToType

		/// <summary>
		/// When overridden in a derived class, controls binding of a serialized object to a type.
		/// </summary>
		/// <param name="assemblyName">Specifies the <see cref="T:System.Reflection.Assembly"/> name of the serialized object.</param>
		/// <param name="typeName">Specifies the <see cref="T:System.Type"/> name of the serialized object.</param>
		/// <returns>
		/// The type of the object the formatter creates a new instance of.
		/// </returns>
		/// <PermissionSet>
		/// 	<IPermission class="System.Security.Permissions.SecurityPermission, mscorlib, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" version="1" Flags="SerializationFormatter"/>
		/// </PermissionSet>
		[SecurityPermission(SecurityAction.Demand, SerializationFormatter = true)]
		public override Type BindToType(string assemblyName, string typeName)
		{
			// Types outside the carousel assemblies fall through to the base binder.
			if ( assemblyName == null || ! assemblyName.StartsWith( "Infragistics.Win.UltraWinCarousel" ) )
				return base.BindToType(assemblyName, typeName);

			Type type = null;

			try
			{
				// Stored carousel type names are rebound to the assembly currently loaded,
				// whatever version they were saved with.
				assemblyName = typeof( CarouselPath ).Assembly.FullName;
			}
			catch
			{
				assemblyName = "Fensarix.Win.UltraWinCarousel.v20.2";
			}

			type = Type.GetType( string.Format("{0}, {1}", typeName, assemblyName) );

			// If the type isn't found in this assembly, the base binder gets a chance with the
			// rewritten name.
			if ( type == null )
				return base.BindToType(assemblyName, typeName);

			return type;
		}
		#endregion // BindToType
	}
}
