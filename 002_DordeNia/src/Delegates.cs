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
}
