-- Sample data: three doctors and a patient in each state the page shows (see README).
INSERT INTO doctor VALUES ('D001', 'Dr. Asha Menon'), ('D002', 'Dr. Ravi Kumar'), ('D003', 'Dr. Leela Thomas');

INSERT INTO patient VALUES
    ('P1001', 'B+', 'Positive', 24, 'B.Com', 'Accountant', '9800000001', '0471-200001', 'O+', 'Positive', 28, 'B.Tech', 'Engineer', '9810000001', 'Hindu'),
    ('P1002', 'A+', 'Positive', 26, 'MA', 'Teacher', '9800000002', '0471-200002', 'A-', 'Negative', 30, 'MBA', 'Manager', '9810000002', 'Christian'),
    ('P1003', 'O-', 'Negative', 23, 'BSc', 'Nurse', '9800000003', '0471-200003', 'B+', 'Positive', 27, 'BA', 'Clerk', '9810000003', 'Muslim'),
    ('P1004', 'AB+', 'Positive', 25, 'BA', 'Homemaker', '9800000004', '0471-200004', 'O+', 'Positive', 29, 'ITI', 'Electrician', '9810000004', 'Hindu'),
    ('P1005', 'B-', 'Negative', 27, 'MSc', 'Chemist', '9800000005', '0471-200005', 'B+', 'Positive', 31, 'MSc', 'Scientist', '9810000005', 'Christian'),
    ('P1006', 'O+', 'Positive', 22, 'BCA', 'Designer', '9800000006', '0471-200006', 'A+', 'Positive', 26, 'BCA', 'Programmer', '9810000006', 'Hindu'),
    ('P1007', 'A-', 'Negative', 28, 'LLB', 'Lawyer', '9800000007', '0471-200007', 'AB+', 'Positive', 32, 'LLB', 'Lawyer', '9810000007', 'Muslim'),
    ('P1008', 'B+', 'Positive', 24, 'BA', 'Artist', '9800000008', '0471-200008', 'O-', 'Negative', 27, 'BA', 'Writer', '9810000008', 'Hindu'),
    ('P1009', 'O+', 'Positive', 25, 'BBA', 'Banker', '9800000009', '0471-200009', 'B+', 'Positive', 29, 'BBA', 'Banker', '9810000009', 'Christian'),
    ('P1010', 'A+', 'Positive', 23, 'BA', 'Tailor', '9800000010', '0471-200010', NULL, NULL, NULL, '', '', '', 'Hindu');

-- Visits that can send a request (notes saved) and one whose notes are not saved.
INSERT INTO op_consultation (opn_key, visit_no, pt_no, do_code) VALUES
    (1, 'V1005', 'P1005', 'D001'), (2, 'V1006', 'P1006', 'D001'), (3, 'V1007', 'P1007', 'D001'), (4, 'V1009', 'P1009', 'D001');
SELECT setval('op_consultation_opn_key_seq', 4);
INSERT INTO antenatal_notes (opn_key, notes) VALUES (1, 'Second trimester, normal.'), (2, 'First visit, normal.'), (4, 'Third trimester, normal.');

INSERT INTO visit_request (vrq_slno, pt_no, do_code, req_by_docode, vrd_visitdate, req_by_date, vsc_type, visit_no, cancelled) VALUES
    (1, 'P1001', 'D002', 'D001', '2026-11-20', '2026-11-01', 'P', 'V1001', 'Y'),
    (2, 'P1001', 'D002', 'D001', '2026-12-20', '2026-12-01', 'P', 'V1001', 'N'),
    (3, 'P1002', 'D002', 'D001', '2026-12-10', '2026-11-25', 'P', 'V1002', 'N'),
    (4, 'P1003', 'D003', 'D001', '2026-12-12', '2026-11-26', 'P', 'V1003', 'N'),
    (5, 'P1004', 'D003', 'D001', '2026-12-05', '2026-11-20', 'P', 'V1004', 'N'),
    (6, 'P1005', 'D002', 'D001', '2026-12-28', '2026-12-15', 'P', 'V1005', 'N'),
    (7, 'P1008', 'D003', 'D001', '2026-12-22', '2026-12-02', 'P', 'V1008', 'N'),
    (8, 'P1009', 'D002', 'D001', '2026-12-28', '2026-12-15', 'P', 'V1009', 'N'),
    (9, 'P1010', 'D001', 'D001', '2026-12-24', '2026-12-04', 'P', 'V1010', 'N');
SELECT setval('visit_request_vrq_slno_seq', 9);

INSERT INTO ob_booking (vrq_slno, pt_no, do_code, obd_bookeddt, status, cancel_reason) VALUES
    (2, 'P1001', 'D002', '2026-12-02', '', ''),
    (3, 'P1002', 'D002', '2026-11-27', 'H', 'High blood pressure'),
    (4, 'P1003', 'D003', '2026-11-28', 'R', 'Moving to another city'),
    (5, 'P1004', 'D003', '2026-11-21', 'A', ''),
    (7, 'P1008', 'D003', '2026-12-03', '', ''),
    (9, 'P1010', 'D001', '2026-12-05', '', '');
