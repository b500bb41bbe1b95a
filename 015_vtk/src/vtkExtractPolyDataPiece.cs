/*
 * Wraps a native object in a managed class derived from vtkPolyDataAlgorithm. Each member turns
 * the stored m_instance handle into a pointer of this class with
 * Module1.vtkExtractPolyDataPiece_SafeDownCast. If that gives IntPtr.Zero, the member throws
 * ApplicationException; otherwise it forwards the pointer to one native function. The default
 * constructor creates the native object, and the other two constructors pass a flag or an existing
 * pointer on to the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkExtractPolyDataPiece : vtkPolyDataAlgorithm
    {
        /// <summary>
        /// Hides the base GetClassName. Marshal.PtrToStringAnsi copies the native null-terminated
        /// ANSI name into a managed string.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr piece;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            piece = Module1.vtkExtractPolyDataPiece_SafeDownCast(gCHandlePointer);
            if (piece == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(piece);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// Asks the native object for a fresh object of the same native class and wraps it with
        /// bConst false, so callers get a separate wrapper, not this one.
        /// </summary>
        public vtkExtractPolyDataPiece NewInstance()
        {
            IntPtr piece;
            IntPtr piece2;
            IntPtr gCHandlePointer = this.m_instance;
            piece = Module1.vtkExtractPolyDataPiece_SafeDownCast(gCHandlePointer);
            if (piece == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            piece2 = Module1.vtkExtractPolyDataPiece_NewInstance(piece);
            return new vtkExtractPolyDataPiece(piece2, false);
        }

        /// <summary>
        /// Downcasts in two steps: first to vtkObject, throwing if that gives IntPtr.Zero, then to
        /// this class. The second result is wrapped as returned. A null o fails at the
        /// GetNativePointer call.
        /// </summary>
        public new static vtkExtractPolyDataPiece SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr piece;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            piece = Module1.vtkExtractPolyDataPiece_SafeDownCast(obj);
            return new vtkExtractPolyDataPiece(piece, false);
        }

        /// <summary>
        /// The base is built with false before any native object exists. If _New or
        /// SetNativePointer throws, flag stays false and the finally disposes the partly built
        /// wrapper.
        /// </summary>
        public vtkExtractPolyDataPiece() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkExtractPolyDataPiece_New();
                base.SetNativePointer(gCHandlePointer);
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public vtkExtractPolyDataPiece([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkExtractPolyDataPiece(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// A false disposing goes straight to the base. Otherwise the base dispose sits in a
        /// finally so it runs even if the try block throws.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (!disposing)
            {
                base.Dispose(false);
            }
            else
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
        }
    }
}
