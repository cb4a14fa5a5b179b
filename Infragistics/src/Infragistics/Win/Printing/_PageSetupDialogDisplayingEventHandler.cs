namespace Infragistics.Win.Printing
{
	/// <summary>
	/// Represents the method that will handle the <see cref="UltraPrintPreviewDialog.PageSetupDialogDisplaying"/> event.
	/// </summary>
	public delegate void PageSetupDialogDisplayingEventHandler( object sender, PageSetupDialogDisplayingEventArgs e );
}
