namespace vtk {

using System;
using System.Runtime.InteropServices;

/// <summary>
/// <para>
/// socket that can listen on a port for incoming connections
/// </para>
/// </summary>
/// <remarks>
/// <para>
/// vtkServerSocket provides a TCP/IP stream server socket connection.
/// Two sockets are needed to establish a connection: a server socket
/// that listens for a connection and a client socket that initiates it.
/// vtkServerSocket waits for a connection request from a client
/// socket. Once a connection is established, vtkClientSocket will be
/// returned to both the server and the client for data transport.
/// SendData and ReceiveData are methods from vtkSocket that need to be
/// used to transport data. Both client and server can close the
/// connection by calling CloseSocket.
/// </para>
/// </remarks>
public partial class vtkServerSocket : vtkSocket {
  #region Exposed vtkServerSocket methods
  /// <summary>
  /// Return class name (type) of this object.
  /// </summary>
  public new string GetClassName() {
    // Each call downcasts again, so a pointer that is not a native server socket throws instead of
    // being used.
    IntPtr this_ptr = vtkServerSocket_SafeDownCast_61(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr tn_ptr = vtkServerSocket_GetClassName_59(this_ptr);
    return Marshal.PtrToStringAnsi(tn_ptr);
  }
  /// <summary>
  /// Create an object with Debug turned off and modified time initialized
  /// to zero.
  /// </summary>
  public new vtkServerSocket NewInstance() {
    IntPtr this_ptr = vtkServerSocket_SafeDownCast_61(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkServerSocket_NewInstance_60(this_ptr);
    return new vtkServerSocket(loc_ptr, false);
  }
  /// <summary>
  /// A failed native downcast yields a wrapper over a zero pointer; only a zero input pointer
  /// throws.
  /// </summary>
  public static new vtkServerSocket SafeDownCast(vtkObject o) {
    IntPtr other_ptr = o.GetNativePointer();
    if (other_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    IntPtr loc_ptr = vtkServerSocket_SafeDownCast_61(other_ptr);
    return new vtkServerSocket(loc_ptr, false);
  }
  /// <summary>
  /// Create host socket and listen for connection on the given port.
  /// If the port is in use, it will try subsequent ports after waiting
  /// for the out-of-band data to pass on the old socket.
  /// </summary>
  public int CreateServer(int port) {
    // Because the server may move to a later port, callers should read GetServerPort afterwards
    // rather than assume the requested one.
    IntPtr this_ptr = vtkServerSocket_SafeDownCast_61(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The native status code is returned unchanged; this wrapper raises no exception for a failed
    // bind.
    return vtkServerSocket_CreateServer_62(this_ptr, port);
  }
  /// <summary>
  /// Listen for a connection. This method will block until
  /// a connection is made or the specified time has elapsed.
  /// Returns a client socket if connection is established;
  /// otherwise returns NULL.
  /// </summary>
  public vtkClientSocket WaitForConnection(uint msec) {
    IntPtr this_ptr = vtkServerSocket_SafeDownCast_61(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // This call blocks the calling thread for up to msec milliseconds.
    IntPtr client_ptr = vtkServerSocket_WaitForConnection_63(this_ptr, msec);
    // On timeout the null pointer is still wrapped, so callers cannot test the result against null
    // and must check its native pointer instead.
    return new vtkClientSocket(client_ptr, false);
  }
  /// <summary>
  /// Get the local port on which the server is listening.
  /// </summary>
  public int GetServerPort() {
    IntPtr this_ptr = vtkServerSocket_SafeDownCast_61(m_instance);
    if (this_ptr == IntPtr.Zero) {
      throw new ApplicationException("Could not downcast pointer to native class.");
    }

    return vtkServerSocket_GetServerPort_64(this_ptr);
  }
  #endregion

  #region Constructors and Destructors
  /// <summary>
  /// The base is built empty so the new native socket can be attached here.
  /// </summary>
  public vtkServerSocket() : base(false) {
    bool created = false;
    try {
      IntPtr ret = vtkServerSocket_New_65();
      SetNativePointer(ret);
      created = true;
    }
    finally {
      // The wrapper is disposed only when attaching failed, leaving the exception to propagate.
      if (!created) {
        base.Dispose(true);
      }
    }
  }

  public vtkServerSocket(bool donothing) : base(donothing) {
  }

  public vtkServerSocket(IntPtr native, bool bConst) : base(native, bConst) {
  }
  #endregion

  #region Internal Compiler Methods
  private void NoOp() {}

  /// <summary>
  /// The base Dispose runs on every path, guarded by finally on the explicit path.
  /// </summary>
  protected override void Dispose(bool underlying) {
    if (underlying) {
      try {
        NoOp();
      }
      finally {
        base.Dispose(underlying);
      }
    }
    else {
      base.Dispose(underlying);
    }
  }
  #endregion
}
}
