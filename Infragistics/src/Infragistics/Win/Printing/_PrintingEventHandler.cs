namespace Infragistics.Win.Printing
{
	/// <summary>
	/// Represents the method that will handle the
	/// <see cref="UltraPrintPreviewControl.Printing"/> event
	/// </summary>
	public delegate void PrintingEventHandler( object sender, PrintingEventArgs e );
}
