// Client script of the OB Booking Details page: the date picker, the doctor lookup and the page's dialogs.
function setDatePicker() {
    $(function () {
        $('.datepick').datepicker({ dateFormat: 'dd/mm/yy' });
        $('#txtDoctor').autocomplete({
            source: function (request, response) {
                $.ajax({
                    type: 'POST', url: 'OBBookingDetails.aspx/GetDoctors', data: '{}',
                    contentType: 'application/json; charset=utf-8', dataType: 'json',
                    success: function (result) { response($.ui.autocomplete.filter(result.d, request.term)); }
                });
            },
            select: function (event, ui) { $('#hidDocCode').val(ui.item.code); }
        });
    });
}

function openDialog(title, text, buttons) {
    $('<div/>').text(text).dialog({
        title: title, modal: true, buttons: buttons,
        close: function () { $(this).dialog('destroy').remove(); }
    });
}

function ShowError(title, text) {
    openDialog(title, text, { OK: function () { $(this).dialog('close'); } });
}

// Asks to update the pending request: Yes posts back btnSendRequest with hidSaveFlag E.
function ShowDialog() {
    openDialog($('#divconfirmation').attr('title'), $('#divconfirmation').text(), {
        Yes: function () {
            $(this).dialog('close');
            $('#hidSaveFlag').val('E');
            $('#btnSendRequest').click();
        },
        No: function () { $(this).dialog('close'); }
    });
}
