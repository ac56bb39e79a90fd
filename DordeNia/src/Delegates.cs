namespace DordeNia
{
	/// <summary>
	/// Signature of the handler that receives ViewportChangedArgs when the visible area changes.
	/// </summary>
	public delegate void ViewportChangedHandler(object sender, ViewportChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives ScaleChangedArgs when a scale changes.
	/// </summary>
	public delegate void ScaleChangedHandler(object sender, ScaleChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives DOIndexChangedArgs when a display object's current or
	/// selected index changes.
	/// </summary>
	public delegate void DOIndexChangedHandler(object sender, DOIndexChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives DOPosChangedArgs when a display object's position
	/// changes or an edit of it is requested.
	/// </summary>
	public delegate void DOPosChangedHandler(object sender, DOPosChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives DOEnableChangedArgs when a display object is enabled
	/// or disabled.
	/// </summary>
	public delegate void DOEnableChangedHandler(object sender, DOEnableChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives DOReferencedTraceChangedArgs when the trace a display
	/// object follows changes.
	/// </summary>
	public delegate void DOReferencedTraceChangedHandler(object sender, DOReferencedTraceChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives DOOutsideViewChangedArgs when a display object moves
	/// into or out of the visible area.
	/// </summary>
	public delegate void DOOutsideViewChangedHandler(object sender, DOOutsideViewChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives ZoomstateChangedArgs when a coordinate system's zoom
	/// state changes.
	/// </summary>
	public delegate void ZoomstateChangedHandler(object sender, ZoomstateChangedArgs e);

	/// <summary>
	/// Signature of the handler that receives CDContextMenuOnOpeningArgs before the chart's context
	/// menu opens.
	/// </summary>
	public delegate void CDContextMenuOnOpeningHandler(object sender, CDContextMenuOnOpeningArgs e);
}
