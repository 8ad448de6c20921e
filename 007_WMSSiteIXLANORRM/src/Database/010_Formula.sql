-- Stored procedures of part 010 (WMS_SM_Formula).
-- _chk_exception_error: W_Function.CHK_EXCEPTION_ERROR runs it as a scalar (when frmMain closes and after a grid's
-- columns are set up) and reads the value as a Boolean: 0 = no exception error.
CREATE PROCEDURE [dbo].[_chk_exception_error]
AS
SELECT 0
GO
