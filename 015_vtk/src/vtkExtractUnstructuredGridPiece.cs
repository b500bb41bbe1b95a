/*
 * Gives managed code a class derived from vtkUnstructuredGridAlgorithm that forwards to a native
 * object. Members first convert m_instance with
 * Module1.vtkExtractUnstructuredGridPiece_SafeDownCast and throw ApplicationException on
 * IntPtr.Zero, so no native call is made with a pointer of the wrong type.
 * vtkExtractUserDefinedPiece derives from this class and hides its GetClassName, NewInstance and
 * SafeDownCast with its own versions. Construction either makes a new native object or adopts one
 * through the base constructors.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkExtractUnstructuredGridPiece : vtkUnstructuredGridAlgorithm
    {
        /// <summary>
        /// Reads the class name through the shared vtkObjectBase_GetClassName entry, which receives
        /// the pointer already checked as this class.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr piece;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            piece = Module1.vtkExtractUnstructuredGridPiece_SafeDownCast(gCHandlePointer);
            if (piece == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(piece);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// Produces a new native object of the same class through
        /// vtkExtractUnstructuredGridPiece_NewInstance and wraps it with bConst false.
        /// </summary>
        public vtkExtractUnstructuredGridPiece NewInstance()
        {
            IntPtr piece;
            IntPtr piece2;
            IntPtr gCHandlePointer = this.m_instance;
            piece = Module1.vtkExtractUnstructuredGridPiece_SafeDownCast(gCHandlePointer);
            if (piece == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            piece2 = Module1.vtkExtractUnstructuredGridPiece_NewInstance(piece);
            return new vtkExtractUnstructuredGridPiece(piece2, false);
        }

        /// <summary>
        /// Checks the pointer as a vtkObject first and throws if that fails, then narrows it to
        /// this class and wraps the result. A null o throws at GetNativePointer.
        /// </summary>
        public new static vtkExtractUnstructuredGridPiece SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr piece;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            piece = Module1.vtkExtractUnstructuredGridPiece_SafeDownCast(obj);
            return new vtkExtractUnstructuredGridPiece(piece, false);
        }

        /// <summary>
        /// flag marks that the native pointer was stored. While flag is false, the finally hands
        /// the wrapper to base.Dispose(true), so a failed _New call does not leave a half-made
        /// object.
        /// </summary>
        public vtkExtractUnstructuredGridPiece() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkExtractUnstructuredGridPiece_New();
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

        public vtkExtractUnstructuredGridPiece([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkExtractUnstructuredGridPiece(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// With disposing false, only the base is told. With true, the base dispose is placed in a
        /// finally so it still runs if the try block throws.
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
