/*
 * Resolves the colors, borders, fonts, alignment and images that the live tile view draws for the
 * control, the application bar and its buttons, value lists, groups, group text areas, tiles, the
 * expand/collapse button and the add-group indicator. Each resolver layers up to four sources in a
 * fixed sequence: the style role before the control settings, the appearance sets from the object
 * model, the style role after them, and then hard-coded ultimate defaults. ShouldResolve is the
 * shared gate at every layer: a property is written only while its bit is still in the caller's
 * flags and the appearance has not set it, and the bit is then cleared so later layers leave it
 * alone. Multi-state elements are resolved one state at a time, most specific state first and
 * Normal last, so a hot-tracked or active value set earlier wins over the Normal default. Default
 * colors come from the nested Colors and HighContrastColors tables, picked by the control's
 * HighContrast flag.
 */
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using System.Windows.Forms;
using Infragistics.Win.AppStyling.Runtime;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	/// <summary>
	/// Provides functionality for resolving the appearance of the elements within
	/// the WinMetroUI infrastructure.
	/// </summary>
	internal class AppearanceManager
	{
		#region Constants

		public const short OverlayTemplateAlphaLevel = 230;

		#endregion

		#region Fields

		/// <summary>
		/// Owning control; every instance resolver reads its HighContrast, ComponentRole, Metrics
		/// and appearance properties from here.
		/// </summary>
		private UltraLiveTileView control;

		// Keep reusable delegates to avoid the implicit cast performed by the
		// compiler.
		// 
		private AppearanceResolutionCallback groupAppearanceCallback;
		private AppearanceResolutionCallback groupTextAreaAppearanceCallback;
		private AppearanceResolutionCallback tileAppearanceCallback;
		private AppearanceResolutionCallback appBarButtonAppearanceCallback;
		private AppearanceResolutionCallback resolveExpandCollapseButtonAppearanceCallback;

		#endregion // Fields

		#region Constructor

		/// <summary>
		/// Initializes a new instance of the AppearanceManager class.
		/// </summary>
		/// <param name="control">The TileControl with which the 
		/// AppearanceManager should be associated.
		/// </param>
		internal AppearanceManager(UltraLiveTileView control)
		{
			this.control = control;
		}

		#endregion // Constructor

		#region Methods

		#region Misc

		/// <summary>
		/// Back color the control will actually paint with, resolved through the full control chain
		/// with only the BackColor bit requested.
		/// </summary>
		internal Color ControlBackColor
		{
			get
			{
				bool highContrast = this.control.HighContrast;
				AppearanceData appearance = new AppearanceData( );
				AppearancePropFlags flags = AppearancePropFlags.BackColor;
				// ResolveControlAppearance ends with ultimate defaults that fill BackColor when
				// nothing else did, so the IsEmpty branch below only serves as a second fallback
				// to the same tables.
				this.ResolveControlAppearance( this.control, ref appearance, ref flags );

				if ( appearance.BackColor.IsEmpty )
					return highContrast ? HighContrastColors.ControlBackColor : Colors.ControlBackColor;

				return appearance.BackColor;
			}
		}

		internal Color AppBarBackColor
		{
			get
			{
				bool highContrast = this.control.HighContrast;
				AppearanceData appearance = new AppearanceData( );
				AppearancePropFlags flags = AppearancePropFlags.BackColor;
				this.ResolveApplicationBarAppearance( this.control.ApplicationBar, ref appearance, ref flags );

				if ( appearance.BackColor.IsEmpty )
					return highContrast ? HighContrastColors.AppBarBackColor : Colors.AppBarBackColor;

				return appearance.BackColor;
			}
		}

		/// <summary>
		/// Fore color for an app bar button when nothing else supplies one, picked to contrast with
		/// whatever is visible behind the button.
		/// </summary>
		internal Color AppBarButtonDefaultForeColor
		{
			get
			{
				Color expectedBackColor = this.AppBarBackColor;

				// A transparent app bar shows the control behind it, so the contrast is measured
				// against the control back color instead.
				if ( expectedBackColor == Color.Transparent )
					expectedBackColor = this.ControlBackColor;

				// A color with alpha 0 gives no background to contrast with, so white is returned;
				// any visible color goes through GetContrastingForeColor with a 0.5 threshold.
				return 0 < expectedBackColor.A
					? TileViewUtilities.GetContrastingForeColor( expectedBackColor, 0.5f ) 
					// If there is no back color, then return white.
					: Color.White;
			}
		}

		/// <summary>
		/// Resolves the control-level appearance with no state list: role styling and the control's
		/// Appearance are merged around each other as the component role's resolution order
		/// dictates, then ultimate defaults fill whatever is still requested.
		/// </summary>
		internal void ResolveControlAppearance( UltraLiveTileView control, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			ComponentRole componentRole = control.ComponentRole;
			// Without a component role the order falls back to StyleThenControl; the same fallback
			// is used by every resolver in this class.
			ResolutionOrderInfo resInfo = null != componentRole
				? componentRole.GetResolutionOrderInfo( )
				: new ResolutionOrderInfo( ResolutionOrder.StyleThenControl );

			AppearanceBase controlAppearance = control.HasAppearance ? control.Appearance : null;
			UIRole uiRole = control.UIRole;
			RoleState state = RoleState.Normal;

			if ( null != uiRole && resInfo.UseStyleBefore )
				uiRole.ResolveAppearance( ref appearance, ref flags, state );

			if ( resInfo.UseControlInfo && null != controlAppearance )
				controlAppearance.MergeData( ref appearance, ref flags );

			if ( null != uiRole && resInfo.UseStyleAfter )
				uiRole.ResolveAppearance( ref appearance, ref flags, state );

			// Must run last: it only writes properties whose bits are still set in flags, so
			// anything supplied by the role or the control appearance is kept.
			ResolveControlAppearanceUltimateDefaults( control, ref appearance, ref flags );
		}

		/// <summary>
		/// Static so it can run without a manager; a null control falls back to the system-wide
		/// high contrast setting.
		/// </summary>
		private static void ResolveControlAppearanceUltimateDefaults( UltraLiveTileView control, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = null != control
				? control.HighContrast : TileViewUtilities.CurrentHighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = highContrast ? AppearanceManager.HighContrastColors.ControlBackColor : AppearanceManager.Colors.ControlBackColor;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = Color.Transparent;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
				appearance.BorderColor2 = appearance.BorderColor.IsEmpty ? Color.Transparent : appearance.BorderColor;
		}
		
		/// <summary>
		/// Same layering as ResolveControlAppearance but reads the application bar's own Appearance
		/// and UIRole, while the resolution order still comes from the control's component role.
		/// </summary>
		internal void ResolveApplicationBarAppearance( ApplicationBar appBar, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			UltraLiveTileView control = this.control;

			ComponentRole componentRole = control.ComponentRole;
			ResolutionOrderInfo resInfo = null != componentRole
				? componentRole.GetResolutionOrderInfo( )
				: new ResolutionOrderInfo( ResolutionOrder.StyleThenControl );

			AppearanceBase appearanceSet = appBar.HasAppearance ? appBar.Appearance : null;
			UIRole uiRole = appBar.UIRole;
			RoleState state = RoleState.Normal;

			if ( null != uiRole && resInfo.UseStyleBefore )
				uiRole.ResolveAppearance( ref appearance, ref flags, state );

			if ( resInfo.UseControlInfo && null != appearanceSet )
				appearanceSet.MergeData( ref appearance, ref flags );

			if ( null != uiRole && resInfo.UseStyleAfter )
				uiRole.ResolveAppearance( ref appearance, ref flags, state );

			ResolveApplicationBarAppearanceUltimateDefaults( control, ref appearance, ref flags );
		}
		
		private static void ResolveApplicationBarAppearanceUltimateDefaults( UltraLiveTileView control, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = null != control
				? control.HighContrast : TileViewUtilities.CurrentHighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = highContrast ? AppearanceManager.HighContrastColors.AppBarBackColor : AppearanceManager.Colors.AppBarBackColor;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast ? AppearanceManager.HighContrastColors.AppBarBorderColor : Color.Transparent;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
				appearance.BorderColor2 = appearance.BorderColor.IsEmpty ? Color.Transparent : appearance.BorderColor;
		}

		/// <summary>
		/// Resolves one application bar button for a role state by combining the button's
		/// appearance with the bar-wide ButtonAppearance, role styling and the button ultimate
		/// defaults.
		/// </summary>
		internal void ResolveApplicationBarButtonAppearance( ref AppearanceData appearance,
			ref AppearancePropFlags flags, ApplicationBarButton button, RoleState roleState )
		{
			// Remember whether the caller asked for a font size before resolution, because
			// ShouldResolve strips the FontSizeDelta bit from flags during the pass.
			bool stripBit = 0 != ( (int)AppearancePropFlags.FontSizeDelta & (int)flags );

			ComponentRole componentRole = this.control.ComponentRole;
			ResolutionOrderInfo resInfo = null != componentRole
				? componentRole.GetResolutionOrderInfo( ) 
				: new ResolutionOrderInfo( ResolutionOrder.StyleThenControl );

			UIRole uiRole = button.UIRole;
			// An appearance set takes part only when ShouldSerializeAppearance reports it holds
			// settings.
			AppearanceSetBase buttonAppearance = null != button && button.ShouldSerializeAppearance( )
				? button.Appearance
				: null;
			AppearanceSetBase appBarButtonAppearance = this.control.ApplicationBar.ShouldSerializeButtonAppearance( )
				? this.control.ApplicationBar.ButtonAppearance : null;

			// The button's own set is listed before the bar-wide set so it is merged first. When
			// neither applies the array holds a single null entry, which ResolveAppearance skips.
			AppearanceSetBase[] appearanceSets
				= null != buttonAppearance
				&& null != appBarButtonAppearance
				? new AppearanceSetBase[] { buttonAppearance, appBarButtonAppearance }
				: null != buttonAppearance ? new AppearanceSetBase[] { buttonAppearance }
				: new AppearanceSetBase[] { appBarButtonAppearance };

			// After the shared pass, a requested font size is overwritten with the metrics' app
			// bar button size, so the result is an absolute size whatever the layers produced.
			ResolveAppearance( this.control, appearanceSets, button, ref appearance, ref flags,
				roleState, componentRole, uiRole, this.ApplicationBarButtonAppearanceCallback );

			// Make sure that the font size is never resolved as delta.
			if ( stripBit )
				appearance.FontData.SizeInPoints = this.control.Metrics.ApplicationBarButtonFontSize;
		}

		/// <summary>
		/// Lazily created delegate to the button ultimate defaults, cached in its field and reused
		/// for every resolution.
		/// </summary>
		internal AppearanceResolutionCallback ApplicationBarButtonAppearanceCallback
		{
			get
			{
				if ( null == this.appBarButtonAppearanceCallback )
					this.appBarButtonAppearanceCallback = new AppearanceResolutionCallback( this.ResolveApplicationBarButtonAppearanceUltimateDefaults );

				return this.appBarButtonAppearanceCallback;
			}
		}

		/// <summary>
		/// Ultimate defaults for app bar buttons, called once per state from ResolveAppearance with
		/// the button as context. Only Normal and Active states write anything.
		/// </summary>
		internal void ResolveApplicationBarButtonAppearanceUltimateDefaults( 
			ref AppearanceData appearance, ref AppearancePropFlags flags, State state, object context )
		{
			bool highContrast = this.control.HighContrast;
			ResolutionScale scale = this.control.ResolutionScale;
			ApplicationBarButton button = context as ApplicationBarButton;
			
			switch ( state )
			{
				case State.Normal:
				{
					// Initialize the default BackColor, BorderColor and BackgroundColor property
					// only if it has not been set. This will allow the UIElementRoles to override
					// the appearances that are going to be resolved by those roles and allow them
					// at the same time set custom background colors for the themes, where
					// background images are drawn.
					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
						appearance.BackColor = Color.Transparent;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
						appearance.BorderColor = Color.Transparent;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
						appearance.BorderColor2 = Color.Transparent;

					// ForeColor is resolved before Image so the default glyph below can be tinted
					// with the final fore color.
					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ForeColor, ref appearance, ref flags ) )
						appearance.ForeColor = this.AppBarButtonDefaultForeColor;

					// Resolve the font size from the default font sizes of the
					// current resolution scale.
					// 
					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.FontSizeDelta, ref appearance, ref flags ) )
					{
						// Scale mapping for the default font set: 80% and 100% use the 80% set,
						// 140% and 180% use the 100% set, and any other scale keeps the 100% set;
						// the first entry of that set becomes the size.
						ResolutionScale matchScale = ResolutionScale.Scale100Percent;
						switch ( scale )
						{
							case ResolutionScale.Scale80Percent:
							case ResolutionScale.Scale100Percent:
								matchScale = ResolutionScale.Scale80Percent;
								break;
							case ResolutionScale.Scale140Percent:
							case ResolutionScale.Scale180Percent:
								matchScale = ResolutionScale.Scale100Percent;
								break;
						}

						float[] fontSizes = FontSizeSet.GetDefaultValues( matchScale );

						appearance.FontData.SizeInPoints = fontSizes[ 0 ];
					}

					// Initialize the appearance image
					if ( null != button
						&& AppearanceManager.ShouldResolve( AppearancePropFlags.Image, ref appearance, ref flags ) )
					{
						// If ForeColor was not in the requested flags it may still be empty here,
						// so the computed default fore color is used to tint the image.
						Color foreColor = !appearance.ForeColor.IsEmpty
							? appearance.ForeColor : AppBarButtonDefaultForeColor;
						appearance.Image = button.GetDefaultImage( foreColor );
					}
				}
				
				break;
				// Active is listed ahead of Normal in the state lists, so its white borders are
				// applied before the Normal pass would have made them transparent.
				case State.Active :
					// Set the border colors to the white.
					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
						appearance.BorderColor = Color.White;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
						appearance.BorderColor2 = Color.White;

					break;
			}
		}

		// Added ValueList.
		// 
		internal void ResolveValueListAppearance( ValueList valueList, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			// Same layering as the other single-state resolvers, for a value list's own
			// Appearance.
			UltraLiveTileView control = this.control;

			ComponentRole componentRole = control.ComponentRole;
			ResolutionOrderInfo resInfo = null != componentRole
				? componentRole.GetResolutionOrderInfo( )
				: new ResolutionOrderInfo( ResolutionOrder.StyleThenControl );

			AppearanceBase appearanceSet = null != valueList && valueList.HasAppearance ? valueList.Appearance : null;
			// uiRole stays null, so only the value list's Appearance and the ultimate defaults
			// below contribute.
			UIRole uiRole = null;
			RoleState state = RoleState.Normal;

			if ( null != uiRole && resInfo.UseStyleBefore )
				uiRole.ResolveAppearance( ref appearance, ref flags, state );

			if ( resInfo.UseControlInfo && null != appearanceSet )
				appearanceSet.MergeData( ref appearance, ref flags );

			if ( null != uiRole && resInfo.UseStyleAfter )
				uiRole.ResolveAppearance( ref appearance, ref flags, state );

			ResolveValueListAppearanceUltimateDefaults( control, valueList, ref appearance, ref flags );
		}
		
		/// <summary>
		/// Value list defaults: black on white, or white on black in high contrast, an 11 point
		/// font and centered text.
		/// </summary>
		private static void ResolveValueListAppearanceUltimateDefaults( UltraLiveTileView control, ValueList valueList, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = null != control
				? control.HighContrast : TileViewUtilities.CurrentHighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = highContrast ? Color.Black : Color.White;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ForeColor, ref appearance, ref flags ) )
				appearance.ForeColor = highContrast ? Color.White : Color.Black;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.FontSizeDelta, ref appearance, ref flags ) )
				appearance.FontData.SizeInPoints = 11;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextHAlign, ref appearance, ref flags ) )
				appearance.TextHAlign = HAlign.Center;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextVAlign, ref appearance, ref flags ) )
				appearance.TextVAlign = VAlign.Middle;
		}

		/// <summary>
		/// Collects the appearance for the specified tile.
		/// </summary>
		/// <param name="appearance">A reference to the AppearanceData 
		/// structure that should receive the appearance for the specified tile.
		/// </param>
		internal void ResolveTileAppearance( ref AppearanceData appearance, ref AppearancePropFlags flags, TileBase tile,
			LiveTileContentBase content, UIStates state, ComponentRole componentRole, UIRole role )
		{
			// When no content is passed, a LiveTile's CurrentContent is used so the defaults can
			// still tell template content from other content.
			if ( null == content )
			{
				LiveTile liveTile = tile as LiveTile;
				content = null != liveTile ? liveTile.CurrentContent as LiveTileContentBase : null;
			}

			var context = new TileAppearanceContext( tile, content );
			this.ResolveTileAppearance( ref appearance, ref flags, context, state, componentRole, role );
		}
		
		/// <summary>
		/// Chooses the appearance sets for the tile and delegates to the shared state-by-state
		/// ResolveAppearance with the tile defaults callback and the context.
		/// </summary>
		internal void ResolveTileAppearance( 
			ref AppearanceData appearance, ref AppearancePropFlags flags,
			TileAppearanceContext context, UIStates state, ComponentRole componentRole, UIRole role )
		{
			TileBase tile = context.Tile;
			// A tile supplies its own set list. Without a tile, the control-level TileAppearance
			// is used when present, otherwise no sets at all.
			TileAppearanceSet[] appearanceSets = null != tile ? tile.GetAppearanceSets( )
				: control.HasTileAppearance ? new TileAppearanceSet[] { control.TileAppearance } : null;
			ResolveAppearance( 
				this.control, appearanceSets, 
				context, ref appearance, ref flags, state, componentRole, role, this.TileAppearanceCallback );
		}
		
		// Added ResolveGroupAppearance.
		// 
		internal void ResolveGroupAppearance( ref AppearanceData appearance, ref AppearancePropFlags flags, TileGroup group, UIStates state )
		{
			// Group appearance combines the group's own set with the control's GroupAppearance,
			// the group set first so it is merged ahead of the control-wide one; with neither
			// present the sets array is null.
			bool hasGroupAppearance = null != group && group.HasAppearance;
			bool hasControlAppearance = this.control.HasGroupAppearance;
			AppearanceSetActive[] appearanceSets
				= hasGroupAppearance && hasControlAppearance
				? new AppearanceSetActive[] { group.Appearance, this.control.GroupAppearance }
				: hasGroupAppearance
				? new AppearanceSetActive[] { group.Appearance }
				: hasControlAppearance
				? new AppearanceSetActive[] { this.control.GroupAppearance }
				: null;

			// Without a group the generic group role is fetched from the style utilities so
			// styling still applies.
			var role = null != group ? group.UIRole : StyleUtils.GetRole( this.control, StyleUtils.Role.LiveTileViewGroup );

			ResolveAppearance(
				this.control, appearanceSets,
				group, ref appearance, ref flags, state, this.control.ComponentRole, role, this.GroupAppearanceCallback );
		}
		
		/// <summary>
		/// The expand/collapse button has no appearance sets, so only role styling and the ultimate
		/// defaults contribute.
		/// </summary>
		internal void ResolveExpandCollapseButtonAppearance( UIRole role, UIStates state, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			ComponentRole componentRole = this.control.ComponentRole;
			bool expanded = this.control.Expanded;
			// The control's Expanded flag is folded into the role state, so the state list
			// contains Expanded or Collapsed alongside Normal and any interaction states.
			RoleState roleState = ToRoleState( state, expanded );

			ResolveAppearance( this.control,
				null, null, ref appearance, ref flags, roleState,
				componentRole, role, this.ResolveExpandCollapseButtonAppearanceCallback );
		}
		
		/// <summary>
		/// Lazily created and cached delegate to the expand/collapse button defaults.
		/// </summary>
		internal AppearanceResolutionCallback ResolveExpandCollapseButtonAppearanceCallback
		{
			get
			{
				if ( null == this.resolveExpandCollapseButtonAppearanceCallback )
					this.resolveExpandCollapseButtonAppearanceCallback = this.ResolveExpandCollapseButtonAppearanceUltimateDefaults;

				return this.resolveExpandCollapseButtonAppearanceCallback;
			}
		}

		/// <summary>
		/// Ultimate defaults for the expand/collapse button, called once per state from the list
		/// built by FromRoleState.
		/// </summary>
		internal void ResolveExpandCollapseButtonAppearanceUltimateDefaults(
			ref AppearanceData appearance, ref AppearancePropFlags flags,
			State state, object context )
		{
			// Expanded and Collapsed passes write nothing, leaving the flags for the interaction
			// states and Normal. For a hot-tracked expanded button the list is HotTracking,
			// Expanded, Normal: HotTracking writes the hot colors and clears their bits, Expanded
			// returns here, and Normal then finds nothing left to resolve.
			if ( State.Expanded == state || State.Collapsed == state )
				return;

			bool highContrast = null != this.control
				? this.control.HighContrast : TileViewUtilities.CurrentHighContrast;

			Color backColor = Color.Empty;
			Color foreColor = Color.Empty;
			Color borderColor = Color.Empty;

			// The contrasting color of the control back color is the base for the normal theme's
			// translucent fill and pressed text.
			Color antiBackColor = this.control.AppearanceManager.ControlBackColor;
			antiBackColor = TileViewUtilities.GetContrastingForeColor( antiBackColor, 0.5f );

			bool hot = State.HotTracking == state;
			bool pressed = State.Pressed == state;

			bool _highContrast = this.control.HighContrast;

			// Each bit is tested and stripped before the colors are computed, so only properties
			// still requested in this pass are assigned below.
			bool resolveBackColor = ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags );
			bool resolveForeColor = ShouldResolve( AppearancePropFlags.ForeColor, ref appearance, ref flags );
			bool resolveBorderColor = ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags );
			
			// Colors are computed for all three properties; only the ones whose bits were still
			// set are copied into the appearance.
			ResolveButtonAppearanceUltimateDefaults( antiBackColor, _highContrast, pressed, hot, out backColor, out foreColor, out borderColor );

			if ( resolveBackColor )
				appearance.BackColor = backColor;

			if ( resolveForeColor )
				appearance.ForeColor = foreColor;

			if ( resolveBorderColor )
				appearance.BorderColor = borderColor;
		}
		
		/// <summary>
		/// Shared button color scheme: high contrast gives pressed white back and black text, hot
		/// the hot-tracking color with black text, otherwise black back with white text and a white
		/// border.
		/// </summary>
		internal static void ResolveButtonAppearanceUltimateDefaults( Color antiBackColor, bool highContrast, bool pressed, bool hot,
			out Color backColor, out Color foreColor, out Color borderColor )
		{
			if ( highContrast )
			{
				backColor = pressed 
					? Color.White : hot 
					? HighContrastColors.TileBorderColorHotTracking : Color.Black;

				foreColor = pressed || hot 
					? Color.Black : Color.White;

				borderColor = Color.White;
			}
			else
			{
				// Normal theme: pressed is gray at alpha 64, hot is light gray (218,218,218), idle
				// is the contrasting color at alpha 96; text is black except when pressed, where
				// it takes the contrasting color, and the border is transparent.
				backColor = pressed 
					? Color.FromArgb( 64, Color.Gray ) : hot 
					? Color.FromArgb( 218, 218, 218 ) : Color.FromArgb( 96, antiBackColor );

				foreColor = pressed
					? antiBackColor : Color.Black;

				borderColor = Color.Transparent;
			}
		}

		/// <summary>
		/// Convenience overload for a single appearance set; it is wrapped in a one-element array,
		/// which may hold null.
		/// </summary>
		internal static void ResolveAppearance(
			UltraLiveTileView control,
			AppearanceSetBase appearanceSet,
			object context,
			ref AppearanceData appearance, ref AppearancePropFlags flags,
			UIStates state, ComponentRole componentRole, UIRole role, AppearanceResolutionCallback ultimateDefaultsCallback )
		{
			// A null set still becomes a one-element array; the null check inside the core loop
			// skips it.
			ResolveAppearance( control,
				new AppearanceSetBase[] { appearanceSet }, context, ref appearance, ref flags,
				state, componentRole, role, ultimateDefaultsCallback );
		}

		/// <summary>
		/// UI state overload: the flag combination becomes an ordered state list before resolution.
		/// </summary>
		internal static void ResolveAppearance(
			UltraLiveTileView control, 
			AppearanceSetBase[] appearanceSets, 
			object context,
			ref AppearanceData appearance, ref AppearancePropFlags flags,
			UIStates state, ComponentRole componentRole, UIRole role, AppearanceResolutionCallback ultimateDefaultsCallback )
		{
			// For example UIStates.HotTracking | UIStates.Selected becomes HotTracking, Selected,
			// Normal.
			var states = FromUIState( state );
			ResolveAppearance( control, appearanceSets, context, ref appearance, ref flags, states, componentRole, role, ultimateDefaultsCallback );
		}
		
		internal static void ResolveAppearance(
			UltraLiveTileView control,
			AppearanceSetBase[] appearanceSets,
			object context,
			ref AppearanceData appearance, ref AppearancePropFlags flags,
			RoleState state, ComponentRole componentRole, UIRole role, AppearanceResolutionCallback ultimateDefaultsCallback )
		{
			var states = FromRoleState( state );
			ResolveAppearance( control, appearanceSets, context, ref appearance, ref flags, states, componentRole, role, ultimateDefaultsCallback );
		}

		/// <summary>
		/// Core resolution loop shared by every multi-state element. For each state, role styling,
		/// appearance sets and the ultimate defaults run in turn, and bits stripped by
		/// ShouldResolve carry over to later states through the shared flags.
		/// </summary>
		internal static void ResolveAppearance(
			UltraLiveTileView control,
			AppearanceSetBase[] appearanceSets,
			object context,
			ref AppearanceData appearance, ref AppearancePropFlags flags,
			List<State> states, ComponentRole componentRole, UIRole role, AppearanceResolutionCallback ultimateDefaultsCallback )
		{
			// The resolution order is read once and applied to every state in the list.
			ResolutionOrderInfo resOrderInfo = null != componentRole ?
				componentRole.GetResolutionOrderInfo( ) : new ResolutionOrderInfo( ResolutionOrder.StyleThenControl );

			// States arrive most specific first and Normal last, so a property resolved in a
			// hot-tracking or active pass is not overwritten by the Normal pass.
			foreach ( State state in states )
			{
				RoleState roleState = TileViewUtilities.ToRoleState( state );

				if ( null != role && resOrderInfo.UseStyleBefore )
					role.ResolveAppearance( ref appearance, ref flags, roleState );

				// Appearance sets are merged in array order, so callers place the most specific
				// set first.
				if ( resOrderInfo.UseControlInfo && null != appearanceSets && 0 < appearanceSets.Length )
				{
					foreach ( AppearanceSetBase appearanceSet in appearanceSets )
					{
						// A set is used only when it reports serializable content; the indexer
						// then returns that set's appearance for the current state.
						if ( null != appearanceSet && appearanceSet.ShouldSerialize( ) )
							appearanceSet[state].MergeData( ref appearance, ref flags );
					}
				}

				if ( null != role && resOrderInfo.UseStyleAfter )
					role.ResolveAppearance( ref appearance, ref flags, roleState );

				// Initialize the appearances to fall back to ultimate defaults if the appearances still
				// haven't been resolved.
				// 
				if ( null != ultimateDefaultsCallback )
					ultimateDefaultsCallback( ref appearance, ref flags, state, context );
			}
		}
		
		// Added ResolveGroupTextAreaAppearance.
		// 
		internal void ResolveGroupTextAreaAppearance( ref AppearanceData appearance, ref AppearancePropFlags flags, TileGroup group, UIStates state )
		{
			// Only the group's own text area appearance is used; there is no control-wide set
			// here.
			TileGroupTextAreaAppearanceSet[] appearanceSets
				= null != group && group.HasTextAreaAppearance
				? new TileGroupTextAreaAppearanceSet[] { group.TextAreaAppearance }
				: null;

			// Without a group the generic group text area role is used, as for the group itself.
			var role = null != group ? group.TextAreaUIRole : StyleUtils.GetRole( this.control, StyleUtils.Role.LiveTileViewGroupTextArea );

			ResolveAppearance(
				this.control, appearanceSets,
				group, ref appearance, ref flags, state, this.control.ComponentRole, role, this.GroupTextAreaAppearanceCallback );
		}

		/// <summary>
		/// The add-group indicator is resolved for the Normal state only, with no appearance set
		/// and no callback; its defaults are applied inline after the shared pass.
		/// </summary>
		internal void ResolveAddGroupIndicatorAppearance( ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			ComponentRole componentRole = this.control.ComponentRole;
			UIRole role = this.control.AddGroupIndicatorUIRole;

			// A typed null selects the single-set overload.
			AppearanceSetBase appearanceSet = null;
			ResolveAppearance(
				this.control, appearanceSet,
				null, ref appearance, ref flags, UIStates.Normal, componentRole, role, null );
			
			// Default indicator is white at alpha 96 with transparent borders, applied only to
			// properties the role left unresolved.
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = Color.FromArgb( 96, Color.White );

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = Color.Transparent;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
				appearance.BorderColor2 = Color.Transparent;
		}

		/// <summary>
		/// Tile and group state values are cast straight to UIStates and converted by FromUIState.
		/// </summary>
		public static List<State> FromTileState( TileStates tileState )
		{
			return FromUIState( (UIStates)tileState );
		}

		public static List<State> FromTileState( GroupStates groupState )
		{
			return FromUIState( (UIStates)groupState );
		}
		
		/// <summary>
		/// Converts UI flags to a combined RoleState for role styling. The optional expanded value
		/// adds Expanded or Collapsed, and the combined flags are added when their parts are
		/// present: selected plus hot tracking adds SelectedAndHotTracked, expanded plus hot
		/// tracking adds ExpandedAndHotTracked.
		/// </summary>
		private static RoleState ToRoleState( UIStates state, bool? expandedState = null )
		{
			RoleState roleState = RoleState.Normal;

			// Worked example: Selected | HotTracking with expanded true gives Selected,
			// HotTracked, Expanded, SelectedAndHotTracked and ExpandedAndHotTracked.
			bool hotTracking = ( state & UIStates.HotTracking ) == UIStates.HotTracking;
			bool selected = ( state & UIStates.Selected ) == UIStates.Selected;
			bool expanded = expandedState.HasValue && expandedState.Value;
			bool collapsed = expandedState.HasValue && !expandedState.Value;

			if ( ( state & UIStates.Editing ) == UIStates.Editing )
				roleState |= RoleState.EditMode;

			if ( ( state & UIStates.Editing ) == UIStates.Editing )
				roleState |= RoleState.Pressed;

			if ( ( state & UIStates.Active ) == UIStates.Active )
				roleState |= RoleState.Active;

			if ( hotTracking )
				roleState |= RoleState.HotTracked;

			if ( selected )
				roleState |= RoleState.Selected;

			if ( expanded )
				roleState |= RoleState.Expanded;
			else if ( collapsed )
				roleState |= RoleState.Collapsed;

			if ( selected && hotTracking )
				roleState |= RoleState.SelectedAndHotTracked;

			if ( expanded && hotTracking )
				roleState |= RoleState.ExpandedAndHotTracked;

			return roleState;
		}

		/// <summary>
		/// Builds the ordered state list for one UI state value. The order fixes precedence:
		/// Editing, Pressed, HotTracking, Active, Selected, and Normal, which is always appended
		/// last so base defaults are always applied.
		/// </summary>
		private static List<State> FromUIState( UIStates uiState )
		{
			List<State> states = new List<State>( 4 );

			if ( ( uiState & UIStates.Editing ) == UIStates.Editing )
				states.Add( State.Editing );

			if ( ( uiState & UIStates.Editing ) == UIStates.Editing )
				states.Add( State.Pressed );
			
			if ( ( uiState & UIStates.HotTracking ) == UIStates.HotTracking )
				states.Add( State.HotTracking );
				
			if ( ( uiState & UIStates.Active ) == UIStates.Active )
				states.Add( State.Active );

			if ( ( uiState & UIStates.Selected ) == UIStates.Selected )
				states.Add( State.Selected );

			states.Add( State.Normal );

			return states;
		}
		
		/// <summary>
		/// Same as FromUIState for role states, adding Collapsed and Expanded ahead of Normal;
		/// Normal is again always appended last.
		/// </summary>
		private static List<State> FromRoleState( RoleState roleState )
		{
			List<State> states = new List<State>( 5 );

			if ( ( roleState & RoleState.Pressed ) == RoleState.Pressed )
				states.Add( State.Pressed );
			
			if ( ( roleState & RoleState.HotTracked ) == RoleState.HotTracked )
				states.Add( State.HotTracking );
				
			if ( ( roleState & RoleState.Active ) == RoleState.Active )
				states.Add( State.Active );

			if ( ( roleState & RoleState.Selected ) == RoleState.Selected )
				states.Add( State.Selected );

			if ( ( roleState & RoleState.Collapsed ) == RoleState.Collapsed )
				states.Add( State.Collapsed );

			if ( ( roleState & RoleState.Expanded ) == RoleState.Expanded )
				states.Add( State.Expanded );

			states.Add( State.Normal );

			return states;
		}

		/// <summary>
		/// Gate used at every layer: returns true only when every bit of property is present in
		/// flags and the appearance has not set that property. With stripBit (the default) the bit
		/// is cleared, so a later layer or later state will not write it again.
		/// </summary>
		internal static bool ShouldResolve( AppearancePropFlags property, ref AppearanceData appearance, ref AppearancePropFlags flags, bool stripBit = true )
		{
			// This is the key function that determines whether any properties that we are trying to resolve
			// are being resolved already or have been resolved already.
			// 
			if ( (property & flags) == property && ! appearance.HasPropertyBeenSet( property ) )
			{
				// Example: flags BackColor | BorderColor and no BackColor set: the call returns
				// true and leaves flags as BorderColor, so a second call for BackColor returns
				// false.
				if ( stripBit )
					flags = flags & ~property;

				return true;
			}

			return false;
		}
		
		// Added IsFlagSet.
		// 
		internal static bool IsFlagSet( AppearancePropFlags flag, ref AppearancePropFlags flags )
		{
			// Tests the bits without clearing them, unlike ShouldResolve.
			return ( flag & flags ) == flag;
		}
		
		#endregion // Misc

		#region Group

		/// <summary>
		/// Lazily created and cached delegate to the group defaults dispatcher.
		/// </summary>
		internal AppearanceResolutionCallback GroupAppearanceCallback
		{
			get
			{
				if ( null == this.groupAppearanceCallback )
					this.groupAppearanceCallback = this.ResolveGroupAppearanceUltimateDefaults;

				return this.groupAppearanceCallback;
			}
		}

		/// <summary>
		/// Dispatches group defaults by state; Editing, Pressed and any other state not listed
		/// write nothing.
		/// </summary>
		internal void ResolveGroupAppearanceUltimateDefaults( ref AppearanceData appearance, ref AppearancePropFlags flags,
			State state, object context )
		{
			TileGroup group = context as TileGroup;

			switch ( state )
			{
				default:
					break;
				case State.HotTracking:
					this.ResolveGroupHotTrackingAppearanceUltimateDefaults( group, ref appearance, ref flags );
					break;
				case State.Active:
					this.ResolveGroupActiveAppearanceUltimateDefaults( group, ref appearance, ref flags );
					break;
				case State.Selected:
					this.ResolveGroupSelectedAppearanceUltimateDefaults( group, ref appearance, ref flags );
					break;
				case State.Normal:
					this.ResolveGroupNormalAppearanceUltimateDefaults( group, ref appearance, ref flags );
					break;
			}
		}

		/// <summary>
		/// Hot-tracking group defaults: the border takes the hot-tracking color in either theme.
		/// </summary>
		internal void ResolveGroupHotTrackingAppearanceUltimateDefaults( TileGroup group, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			// While hot-tracking the group, we probably want to bring up the tiles inside the group. So lighten
			// up the group by giving the group's back color some color.
			// 
			AppearancePropFlags flag;
			
			// The back color is filled only while the control is not expanded; when expanded the
			// BackColor bit stays set so the Normal pass makes it transparent.
			bool setColor = null != this.control && ! this.control.Expanded;
			bool highContrast = this.control.HighContrast;

			flag = AppearancePropFlags.BackColor;
			if ( setColor && ShouldResolve( flag, ref appearance, ref flags ) )
				appearance.BackColor = highContrast 
					? HighContrastColors.GroupBackColorHotTracking : Colors.GroupBackColorHotTracking;

			flag = AppearancePropFlags.BorderColor;
			if ( ShouldResolve( flag, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast 
					? HighContrastColors.GroupBorderColorHotTracking : Colors.GroupBorderColorHotTracking;

			flag = AppearancePropFlags.BorderColor2;
			// BorderColor2 copies BorderColor when one exists, otherwise the hot-tracking color;
			// the same pattern is used by the active and selected group defaults.
			if ( ShouldResolve( flag, ref appearance, ref flags ) )
				appearance.BorderColor2 = !appearance.BorderColor.IsEmpty ? appearance.BorderColor
					: highContrast 
						? HighContrastColors.GroupBorderColorHotTracking : Colors.GroupBorderColorHotTracking;
		}
		
		/// <summary>
		/// Active group defaults: transparent back and the active border color in the theme chosen
		/// by HighContrast.
		/// </summary>
		internal void ResolveGroupActiveAppearanceUltimateDefaults( TileGroup group, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = this.control.HighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = Color.Transparent;
			
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast ? HighContrastColors.GroupBorderColorActive : Colors.GroupBorderColorActive;
			
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
				appearance.BorderColor2 = !appearance.BorderColor.IsEmpty ? appearance.BorderColor 
					: highContrast ? HighContrastColors.GroupBorderColorActive : Colors.GroupBorderColorActive;
		}
		
		/// <summary>
		/// Selected group defaults: transparent back and the selected border color.
		/// </summary>
		internal void ResolveGroupSelectedAppearanceUltimateDefaults( TileGroup group, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = this.control.HighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = Color.Transparent;
			
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast ? HighContrastColors.GroupBorderColorSelected : Colors.GroupBorderColorSelected;
			
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
				appearance.BorderColor2 = !appearance.BorderColor.IsEmpty 
				? appearance.BorderColor : highContrast
					? HighContrastColors.GroupBorderColorSelected : Colors.GroupBorderColorSelected;
		}
		
		/// <summary>
		/// Normal group defaults: transparent back and borders, left and middle aligned text
		/// trimmed at word boundaries, and a fore color that stays readable.
		/// </summary>
		internal void ResolveGroupNormalAppearanceUltimateDefaults( TileGroup group, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = this.control.HighContrast;
			ResolutionIndependentMetrics metrics = this.control.Metrics.Current;

			// Initialize the default BackColor, BorderColor and BackgroundColor property
			// only if it has not been set. This will allow the UIElementRoles to override
			// the appearances that are going to be resolved by those roles and allow them
			// at the same time set custom background colors for the themes, where
			// background images are drawn.
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = Color.Transparent;
			
			// ForeColor is resolved after BackColor so it can be derived from it.
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ForeColor, ref appearance, ref flags ) )
			{
				// A missing or fully transparent back color means the control shows through, so
				// contrast is measured against the control back color.
				Color backColor = appearance.BackColor;
				if ( backColor.IsEmpty || 0 == backColor.A )
					backColor = this.ControlBackColor;

				appearance.ForeColor = highContrast 
					? HighContrastColors.GroupForeColor
					: TileViewUtilities.GetContrastingForeColor( backColor, 0.5f );
			}

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = Color.Transparent;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
				appearance.BorderColor2 = Color.Transparent;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextHAlign, ref appearance, ref flags ) )
				appearance.TextHAlign = Infragistics.Win.HAlign.Left;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextVAlign, ref appearance, ref flags ) )
				appearance.TextVAlign = Infragistics.Win.VAlign.Middle;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextTrimming, ref appearance, ref flags ) )
				appearance.TextTrimming = TextTrimming.Word;
		}

		#endregion // Group

		#region GroupTextArea

		internal AppearanceResolutionCallback GroupTextAreaAppearanceCallback
		{
			get
			{
				if ( null == this.groupTextAreaAppearanceCallback )
					this.groupTextAreaAppearanceCallback = this.ResolveGroupTextAreaAppearanceUltimateDefaults;

				return this.groupTextAreaAppearanceCallback;
			}
		}
		
		// Added ResolveGroupTextAreaAppearanceUltimateDefaults.
		// 
		internal void ResolveGroupTextAreaAppearanceUltimateDefaults( ref AppearanceData appearance, ref AppearancePropFlags flags,
			State state, object context )
		{
			// Customizing mode adds an edit-box look: a translucent fill when idle, a highlight
			// and an I-beam cursor while hot-tracked.
			bool customizing = this.control.IsCustomizing;
			ResolutionIndependentMetrics metrics = this.control.Metrics.Current;
			
			// The contrasting color of the control back color is the text color and the base of
			// the translucent fills below.
			Color antiBackColor = this.control.AppearanceManager.ControlBackColor;
			antiBackColor = TileViewUtilities.GetContrastingForeColor( antiBackColor, 0.5f );

			// States not handled here, such as Active or Selected, get no text area defaults.
			switch ( state )
			{
				case State.Editing:
					// Make the background white so that user could see what he is typing.
					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
						appearance.BackColor = Color.White;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ForeColor, ref appearance, ref flags ) )
						appearance.ForeColor = Color.Black;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextHAlign, ref appearance, ref flags ) )
						appearance.TextHAlign = Infragistics.Win.HAlign.Left;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
						appearance.BorderColor = Color.Black;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
						appearance.BorderColor2 = Color.Transparent;
					break;
				// Both hot-tracking writes require customizing; outside it the bits stay set for
				// the Normal pass.
				case State.HotTracking:
					// Highlight the background to show that this is an edit box.
					if ( customizing && AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
						appearance.BackColor = Color.FromArgb( 64, antiBackColor );
					
					if ( customizing && AppearanceManager.ShouldResolve( AppearancePropFlags.Cursor, ref appearance, ref flags ) )
						appearance.Cursor = System.Windows.Forms.Cursors.IBeam;
					break;
				// In customizing mode the idle fill is the contrasting color at alpha 32;
				// otherwise the area stays transparent.
				case State.Normal:
					// Initialize the default BackColor, BorderColor and BackgroundColor property
					// only if it has not been set. This will allow the UIElementRoles to override
					// the appearances that are going to be resolved by those roles and allow them
					// at the same time set custom background colors for the themes, where
					// background images are drawn.
					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
						appearance.BackColor = customizing 
							? Color.FromArgb( 32, antiBackColor ) : Color.Transparent;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ForeColor, ref appearance, ref flags ) )
						appearance.ForeColor = antiBackColor;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
						appearance.BorderColor = Color.Transparent;

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
						appearance.BorderColor2 = !appearance.BorderColor.IsEmpty ? appearance.BorderColor : Color.Transparent;
					
					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.FontSizeDelta, ref appearance, ref flags ) )
					{
						// Font size source: the current metrics' group font size, else the control
						// font, else the Windows Forms default font; DPI adjustment follows when
						// the control is DPI aware.
						float sizeInPoints
							= null != metrics ? metrics.GroupFontSize
							: null != this.control ? this.control.Font.SizeInPoints
							: Control.DefaultFont.SizeInPoints;

						if ( this.control.DpiAware )
							UltraLiveTileViewMetrics.AdjustFontSizeForDpi( this.control, ref sizeInPoints );

						appearance.FontData.SizeInPoints = sizeInPoints;
					}

					if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextTrimming, ref appearance, ref flags ) )
						appearance.TextTrimming = TextTrimming.Word;
					break;
			}
		}
		
		#endregion // GroupTextArea

		#region Tile

		/// <summary>
		/// Lazily created and cached delegate to the tile defaults dispatcher.
		/// </summary>
		internal AppearanceResolutionCallback TileAppearanceCallback
		{
			get
			{
				if ( null == this.tileAppearanceCallback )
					this.tileAppearanceCallback = this.ResolveTileAppearanceUltimateDefaults;

				return this.tileAppearanceCallback;
			}
		}
		
		/// <summary>
		/// Dispatches tile defaults by state; the context must be a TileAppearanceContext.
		/// </summary>
		internal void ResolveTileAppearanceUltimateDefaults( ref AppearanceData appearance, ref AppearancePropFlags flags,
			State state, object context )
		{
			AppearanceManager.TileAppearanceContext tileContext = context as TileAppearanceContext;
			// Without a tile context no defaults are written and the requested bits stay set.
			if ( null == tileContext )
				return;

			switch ( state )
			{
				case State.Normal:
					this.ResolveTileNormalAppearanceUltimateDefaults( tileContext, ref appearance, ref flags );
					break;
				case State.HotTracking:
					this.ResolveTileHotTrackingAppearanceUltimateDefaults( tileContext, ref appearance, ref flags );
					break;
				case State.Active:
					this.ResolveTileActiveAppearanceUltimateDefaults( tileContext, ref appearance, ref flags );
					break;
				case State.Selected:
					this.ResolveTileSelectedAppearanceUltimateDefaults( tileContext, ref appearance, ref flags );
					break;
			}
		}

		internal void ResolveTileHotTrackingAppearanceUltimateDefaults( TileAppearanceContext context, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = this.control.HighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast ? HighContrastColors.TileBorderColorHotTracking : Colors.TileBorderColorHotTracking;
		}

		internal void ResolveTileActiveAppearanceUltimateDefaults( TileAppearanceContext context, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = this.control.HighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast ? HighContrastColors.TileBorderColorActive : Colors.TileBorderColorActive;
		}

		internal void ResolveTileSelectedAppearanceUltimateDefaults( TileAppearanceContext context, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = this.control.HighContrast;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast ? HighContrastColors.TileBorderColorSelected : Colors.TileBorderColorSelected;
		}

		/// <summary>
		/// Normal tile defaults. The tile kind picks colors: template content, other live tile
		/// content, or a static (non-live) tile, each with a two-color horizontal gradient.
		/// </summary>
		internal void ResolveTileNormalAppearanceUltimateDefaults( TileAppearanceContext context, ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			bool highContrast = this.control.HighContrast;
			bool collapsed = this.control.Collapsed;

			LiveTile liveTile = context != null ?  context.Tile as LiveTile : null;
			bool liveTileTile = liveTile != null;
			bool isLogo = context != null ? context.IsLogo : false;
			bool isBadge = context != null ? context.IsBadge : false;
			LiveTileContentBase liveTileContent = liveTile != null ? liveTile.CurrentContent as LiveTileContentBase : null;
			bool templateTile = liveTileContent != null ? liveTileContent.IsTemplate : false;

			// Example: a LiveTile whose current content is not a template gets
			// NonTemplateTileBackColor (32,32,32) in the normal theme; a tile that is not a
			// LiveTile gets StaticTileBackColor.
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor, ref appearance, ref flags ) )
				appearance.BackColor = templateTile
					? ( highContrast ? HighContrastColors.TemplateTileBackColor : Colors.TemplateTileBackColor )
					: liveTileTile
					? ( highContrast ? HighContrastColors.TemplateTileBackColor : Colors.NonTemplateTileBackColor )
					: ( highContrast ? HighContrastColors.StaticTileBackColor : Colors.StaticTileBackColor );

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackColor2, ref appearance, ref flags ) )
				appearance.BackColor2 = templateTile
					? ( highContrast ? HighContrastColors.TemplateTileBackColor2 : Colors.TemplateTileBackColor2 )
					: liveTileTile
					? ( highContrast ? HighContrastColors.TemplateTileBackColor2 : Colors.NonTemplateTileBackColor2 )
					: ( highContrast ? HighContrastColors.StaticTileBackColor2 : Colors.StaticTileBackColor2 );
					
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BackGradientStyle, ref appearance, ref flags ) )
				appearance.BackGradientStyle = GradientStyle.Horizontal;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor, ref appearance, ref flags ) )
				appearance.BorderColor = highContrast ? HighContrastColors.TileBorderColorNormal
				: Color.FromArgb( 32, Colors.TileBorderColorNormal );

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.BorderColor2, ref appearance, ref flags ) )
				appearance.BorderColor2 = Color.Transparent;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ForeColor, ref appearance, ref flags ) )
			{
				// The contrast threshold is 0.6 for template content and 0.5 otherwise; an
				// unresolved back color gives white text.
				float fontOnTemplate = liveTileTile && context.Content != null && context.Content.IsTemplate ? 0.6f : 0.5f;
				appearance.ForeColor = highContrast
					? HighContrastColors.TileForeColor
					: appearance.BackColor.IsEmpty
						? Color.White : TileViewUtilities.GetContrastingForeColor( appearance.BackColor, fontOnTemplate );
			}

			// Collapsed view centers text vertically; otherwise logos, badges and tiles that are
			// not live tiles place text at the bottom and live tiles in the middle.
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextVAlign, ref appearance, ref flags ) )
				appearance.TextVAlign = collapsed ? VAlign.Middle : isLogo || isBadge || ! liveTileTile ? VAlign.Bottom : VAlign.Middle;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextHAlign, ref appearance, ref flags ) )
				appearance.TextHAlign = collapsed ? HAlign.Center : Infragistics.Win.HAlign.Left;

			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.TextTrimming, ref appearance, ref flags ) )
			{
				// Trimming follows the template text size: none gives EllipsisWord, Block gives
				// None, and any other value except the enum default gives Word, while the default
				// value keeps EllipsisWord.
				TextTrimming textTrimming = TextTrimming.EllipsisWord;
				if ( context.TextSize.HasValue )
				{
					TileTemplateTextSize textSize = context.TextSize.Value;
					if ( TileTemplateTextSize.Block == textSize )
						textTrimming = TextTrimming.None;
					else if ( default( TileTemplateTextSize ) != textSize )
						textTrimming = TextTrimming.Word;
				}
				appearance.TextTrimming = textTrimming;
			}

			// Set the default image alignment.
			// 
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ImageHAlign, ref appearance, ref flags ) )
				appearance.ImageHAlign = isLogo ? Infragistics.Win.HAlign.Left : isBadge ? HAlign.Right : Infragistics.Win.HAlign.Center;
			
			if ( AppearanceManager.ShouldResolve( AppearancePropFlags.ImageVAlign, ref appearance, ref flags ) )
				appearance.ImageVAlign = Infragistics.Win.VAlign.Middle;
		}

		#endregion // Tile
		
		/// <summary>
		/// Color of the selection check mark: a non-empty resolved color wins, otherwise a color
		/// contrasting with the given back color.
		/// </summary>
		internal Color ResolveSelectionCheckmarkColor( Color backColor )
		{
			ComponentRole componentRole = this.control.ComponentRole;

			object selectionCheckmarkColorObj;
			Color selectionCheckmarkColor;
			
			// The resolved value is cached through StyleUtils; on a cache miss the control's
			// property and the component role's SelectionCheckmarkColor are handed to
			// CachePropertyValue with Color.Empty as the fallback.
			if ( ! StyleUtils.GetCachedPropertyVal( this.control, StyleUtils.CachedProperty.SelectionCheckmarkColor, out selectionCheckmarkColorObj ) )
			{
				Color currentColor = this.control.SelectionCheckmarkColor;
				Color defaultColor = Color.Empty;
				if ( null != componentRole )
					defaultColor = (object)componentRole.GetProperty( "SelectionCheckmarkColor" ) as Color? ?? Color.Empty;

				selectionCheckmarkColorObj = StyleUtils.CachePropertyValue( this.control, StyleUtils.CachedProperty.SelectionCheckmarkColor, currentColor, defaultColor, Color.Empty );
			}

			selectionCheckmarkColor = (Color)selectionCheckmarkColorObj;

			// An empty color means neither the control nor the style set one.
			if ( ! selectionCheckmarkColor.IsEmpty )
				return selectionCheckmarkColor;

			return TileViewUtilities.GetContrastingForeColor( backColor, 0.5f );
		}

		#endregion // Methods

		#region Classes

		#region Colors

		/// <summary>
		/// Normal-theme default colors. The group entries reuse the tile entries, so
		/// GroupBackColorHotTracking equals the tile hot-tracking border color.
		/// </summary>
		internal static class Colors
		{
			#region Constants

			internal static readonly Color ControlBackColor = Color.FromArgb( 0, 25, 64 );
			internal static readonly Color TileForeColor = Color.White;

			internal static readonly Color AppBarBackColor = Color.FromArgb( 0, 119, 198 );

			internal static readonly Color TileBorderColorNormal = Color.White;
			internal static readonly Color TileBorderColorHotTracking = Color.FromArgb( 33, 55, 89 );
			internal static readonly Color TileBorderColorSelected = Color.FromArgb( 0, 106, 193 );
			internal static readonly Color TileBorderColorActive = TileForeColor;

			internal static readonly Color TemplateTileBackColor = Color.FromArgb( 39, 115, 236 );
			internal static readonly Color TemplateTileBackColor2 = Color.FromArgb( 48, 142, 241 );
			internal static readonly Color NonTemplateTileBackColor = Color.FromArgb( 32, 32, 32 );
			internal static readonly Color NonTemplateTileBackColor2 = Color.FromArgb( 64, 64, 64 );
			internal static readonly Color StaticTileBackColor = Color.FromArgb( 0, 50, 127 );
			internal static readonly Color StaticTileBackColor2 = Color.FromArgb( 0, 61, 157 );

			internal static readonly Color GroupBorderColorHotTracking = TileBorderColorHotTracking;
			internal static readonly Color GroupBorderColorActive = TileBorderColorActive;
			internal static readonly Color GroupBorderColorSelected = TileBorderColorSelected;
			internal static readonly Color GroupBackColorHotTracking = GroupBorderColorHotTracking;
			internal static readonly Color GroupForeColor = Color.White;
 
			#endregion // Constants
		}

		#endregion // Colors

		#region HighContrastColors

		/// <summary>
		/// High contrast default colors, used when the control's HighContrast flag is on.
		/// </summary>
		internal static class HighContrastColors
		{
			#region Constants

			/// <summary>
			/// Read once when the class is initialized, so every color below is fixed for the life
			/// of the process; when the system setting is on, system colors are used instead of
			/// fixed black and white.
			/// </summary>
			private static readonly bool systemSetting = SystemInformation.HighContrast;

			internal static readonly Color ControlBackColor = systemSetting ? SystemColors.Window : Color.Black;
			internal static readonly Color TileForeColor = systemSetting ? SystemColors.HighlightText : Color.White;

			internal static readonly Color AppBarBackColor = Color.Black;

			internal static readonly Color TileBorderColorNormal = TileForeColor;
			internal static readonly Color TileBorderColorHotTracking = systemSetting ? SystemColors.Highlight : Color.FromArgb( 26, 235, 255 );
			internal static readonly Color AppBarBorderColor = TileBorderColorHotTracking;
			internal static readonly Color TileBorderColorSelected = TileBorderColorHotTracking;
			internal static readonly Color TileBorderColorActive = systemSetting ? SystemColors.WindowText : TileBorderColorNormal;

			internal static readonly Color TemplateTileBackColor = Color.Black;
			internal static readonly Color TemplateTileBackColor2 = TemplateTileBackColor;
			internal static readonly Color StaticTileBackColor = TemplateTileBackColor;
			internal static readonly Color StaticTileBackColor2 = TemplateTileBackColor;

			internal static readonly Color GroupBorderColorHotTracking = TileBorderColorHotTracking;
			internal static readonly Color GroupBorderColorActive = TileBorderColorActive;
			internal static readonly Color GroupBorderColorSelected = TileBorderColorSelected;
			internal static readonly Color GroupBackColorHotTracking = GroupBorderColorHotTracking;
			internal static readonly Color GroupForeColor = systemSetting ? SystemColors.WindowText : SystemColors.Window;
 
			#endregion // Constants
		}
 
		#endregion // HighContrastColors

		#region TileAppearanceContext

		/// <summary>
		/// Context passed to the tile defaults callback: the tile, its content, and flags the
		/// defaults use to pick alignment and trimming.
		/// </summary>
		internal class TileAppearanceContext
		{
			internal TileAppearanceContext( TileBase tile, LiveTileContentBase content )
			{
				this.Tile = tile;
				this.Content = content;
			}

			internal TileAppearanceContext( StaticTile tile )
			{
				this.Tile = tile;
				this.Content = null;
			}

			internal TileBase Tile { get; set; }
			internal LiveTileContentBase Content { get; set; }

			/// <summary>
			/// Neither constructor sets these; they stay null or false unless assigned, which gives
			/// default trimming and center image alignment.
			/// </summary>
			internal TileTemplateTextSize? TextSize { get; set; }

			internal bool IsLogo { get; set; }
			internal bool IsBadge { get; set; }
		}

		#endregion // TileAppearanceContext

		#endregion // Classes
	}
}
