namespace vtk
{
  /// <summary>
  /// The managed side of an observer: Module1.tp hands it the calling object, the event id, the
  /// client data stored with the command and the native call data.
  /// </summary>
  public delegate void vtkDotNetCallback(vtkObject caller, uint eventId, object clientData, System.IntPtr callData);
}
