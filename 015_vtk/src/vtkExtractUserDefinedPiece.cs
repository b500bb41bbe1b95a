/*
 * Adds one native setter, SetConstantData, to the vtkExtractUnstructuredGridPiece wrapper and
 * replaces the inherited lookup members with versions that check against this class. Every member
 * narrows m_instance with Module1.vtkExtractUserDefinedPiece_SafeDownCast before calling native
 * code and throws ApplicationException when the result is IntPtr.Zero. An object whose native type
 * is only the parent class therefore fails here even though the inherited members would accept it.
 * Creation and disposal follow the usual pattern of building the base with false and then storing
 * the native pointer.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkExtractUserDefinedPiece : vtkExtractUnstructuredGridPiece
    {
        /// <summary>
        /// Hides the parent GetClassName. Unlike the parent, it needs the native object to pass
        /// this class's downcast before the name is read.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr piece;
            IntPtr intPtr;
            IntPtr gCHandlePointer = this.m_instance;
            piece = Module1.vtkExtractUserDefinedPiece_SafeDownCast(gCHandlePointer);
            if (piece == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            intPtr = Module1.vtkObjectBase_GetClassName(piece);
            return Marshal.PtrToStringAnsi(intPtr);
        }

        /// <summary>
        /// The new keyword hides the parent NewInstance, so the static type of the reference
        /// decides which version runs. This one wraps the new native object as a
        /// vtkExtractUserDefinedPiece.
        /// </summary>
        public new vtkExtractUserDefinedPiece NewInstance()
        {
            IntPtr piece;
            IntPtr piece2;
            IntPtr gCHandlePointer = this.m_instance;
            piece = Module1.vtkExtractUserDefinedPiece_SafeDownCast(gCHandlePointer);
            if (piece == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            piece2 = Module1.vtkExtractUserDefinedPiece_NewInstance(piece);
            return new vtkExtractUserDefinedPiece(piece2, false);
        }

        /// <summary>
        /// Two checks run: the vtkObject downcast throws on IntPtr.Zero, and the narrowing to this
        /// class is then wrapped as it comes back.
        /// </summary>
        public new static vtkExtractUserDefinedPiece SafeDownCast(vtkObject o)
        {
            IntPtr obj;
            IntPtr piece;
            IntPtr gCHandlePointer = o.GetNativePointer();
            obj = Module1.vtkObject_SafeDownCast(gCHandlePointer);
            if (obj == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            piece = Module1.vtkExtractUserDefinedPiece_SafeDownCast(obj);
            return new vtkExtractUserDefinedPiece(piece, false);
        }

        /// <summary>
        /// Passes the raw data pointer and len straight to the native setter. The managed side does
        /// not check that data points at len usable elements. The call is made only after this
        /// object passes the downcast check.
        /// </summary>
        public void SetConstantData(IntPtr data, int len)
        {
            IntPtr piece;
            IntPtr gCHandlePointer = this.m_instance;
            piece = Module1.vtkExtractUserDefinedPiece_SafeDownCast(gCHandlePointer);
            if (piece == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkExtractUserDefinedPiece_SetConstantData(piece, data, len);
        }

        /// <summary>
        /// If creating or storing the native pointer throws, flag stays false and the finally
        /// disposes the wrapper.
        /// </summary>
        public vtkExtractUserDefinedPiece() : base(false)
        {
            bool flag = false;
            try
            {
                IntPtr gCHandlePointer = Module1.vtkExtractUserDefinedPiece_New();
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

        public vtkExtractUserDefinedPiece([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkExtractUserDefinedPiece(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        private void LateBindings()
        {
        }

        /// <summary>
        /// When disposing is true, base.Dispose(true) runs from a finally, so it is reached even if
        /// the empty try block were to throw.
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
